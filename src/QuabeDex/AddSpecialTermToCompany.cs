/*
 * Builds a workflow activity that attaches to a Firefox window matched by URL pattern, navigates
 * to a page, checks a 'Special term' checkbox, clicks an element and reports through
 * out_SuccessFullyAdded whether a 'Virksomhed gemt.' element appears within 5000 ms. The work sits
 * in a TryCatch that, when a condition read from resources is true, saves and replaces the process
 * current directory first and puts it back in both the catch and the finally path, with any
 * exception rethrown. The constructor sets argument defaults, expression namespaces and assembly
 * references, then points Implementation at GetImplementation. GetImplementation builds a fresh
 * activity tree on each call, seeding IdRefDictionary from ConstructorIdRefDictionary before Init
 * records each named node in it.
 */
using System;
using System.Activities;
using System.Activities.Statements;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Linq;
using System.Resources;
using UiPath.Core;
using UiPath.Core.Activities;

namespace QuabeDex
{
    /// <summary>
    /// Exposed as a browsable composite activity under the 'ElvoTix' category; its behaviour comes
    /// entirely from the tree that GetImplementation returns, not from an Execute override.
    /// </summary>
    [Browsable(true)]
    [DisplayName("AddSpecialTermToCompany")]
    [Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    [Category("ElvoTix")]
    public class AddSpecialTermToCompany : System.Activities.Activity
    {
        /// <summary>
        /// Special term identifier handed in by the caller; if the caller binds nothing, the
        /// literal default set in the constructor stays in place.
        /// </summary>
        [Category("Input")]
        public InArgument<string> in_SpecialTermId { get; set; }
        /// <summary>
        /// Company identifier handed in by the caller; like in_SpecialTermId, it falls back to the
        /// constructor's literal default when left unbound.
        /// </summary>
        [Category("Input")]
        public InArgument<string> in_CompanyID { get; set; }
        /// <summary>
        /// Written only by the final Element Exists step: true if the confirmation element is found
        /// within 5000 ms, false if it is not. If an earlier step throws, the exception is
        /// rethrown, so the caller gets the exception instead of a value here.
        /// </summary>
        [Category("Output")]
        public OutArgument<bool> out_SuccessFullyAdded { get; set; }
        /// <summary>
        /// The selectors, the URL and the guard conditions are read from the embedded resource
        /// "QuabeDex.AddSpecialTermToCompany" by the keys "rv4", "rv13", "rv26", "rv30" and "rv39".
        /// Renaming a key or the resource makes GetString return null, and the matching expression
        /// or selector then fails when the activity runs.
        /// </summary>
        private System.Resources.ResourceManager _rm = new System.Resources.ResourceManager("QuabeDex.AddSpecialTermToCompany", typeof(AddSpecialTermToCompany).Assembly);
        /// <summary>
        /// Order matters here: the id-ref dictionary is created before anything could record into
        /// it, and Implementation and the expression root are set last, after the namespaces and
        /// references that the text expressions depend on.
        /// </summary>
        public AddSpecialTermToCompany()
        {
            // Must exist before InitFromConstructor is called and before GetImplementation copies
            // it; a null value here would make either of them throw.
            ConstructorIdRefDictionary = new System.Collections.Generic.Dictionary<object, string>();
            // Default binding for in_SpecialTermId. For example, a caller that binds only
            // in_CompanyID runs with the special term "1000009".
            in_SpecialTermId = new InArgument<System.String>
            {
                Expression = new System.Activities.Expressions.Literal<System.String>
                {
                    Value = "1000009",
                    DisplayName = "Literal<String>"
                }
            };
            // Default binding for in_CompanyID, used whenever the caller supplies no expression of
            // its own, for example "1022540".
            in_CompanyID = new InArgument<System.String>
            {
                Expression = new System.Activities.Expressions.Literal<System.String>
                {
                    Value = "1022540",
                    DisplayName = "Literal<String>"
                }
            };
            // Namespaces imported for the Visual Basic expression texts in the tree, which is why
            // those texts can use short type names. Removing a namespace that an expression relies
            // on breaks that expression.
            System.Activities.Expressions.TextExpression.SetNamespacesForImplementation(this, new string[]
            {
                "System.Activities", "System.Activities.Statements", "System.Activities.Expressions", "System.Activities.Validation",
                "System.Activities.XamlIntegration", "Microsoft.VisualBasic", "Microsoft.VisualBasic.Activities", "System",
                "System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics", "System.Drawing",
                "System.IO", "System.Linq", "System.Net.Mail", "System.Xml", "System.Xml.Linq", "UiPath.Core",
                "UiPath.Core.Activities", "System.Windows.Markup", "System.Collections.ObjectModel",
                "UiPath.UIAutomationNext.Enums", "System.Reflection", "System.Runtime.InteropServices",
                "System.Activities.DynamicUpdate", "System.Runtime.Serialization"
            });
            // Each name becomes an AssemblyReference, so the expression texts can resolve types
            // from these assemblies, for example the UiPath.Core types. The list must cover every
            // assembly whose types the expressions use.
            System.Activities.Expressions.TextExpression.SetReferencesForImplementation(this, new string[]
            {
                "System.Activities", "Microsoft.VisualBasic", "mscorlib", "System.Data", "System.Data.DataSetExtensions",
                "System", "System.Drawing", "System.Core", "System.Xml", "System.Xml.Linq", "PresentationFramework",
                "WindowsBase", "PresentationCore", "System.Xaml", "UiPath.System.Activities", "UiPath.UiAutomation.Activities",
                "UiPath.UIAutomationNext", "System.Memory", "UiPath.System.Activities.Design", "System.Runtime.Serialization",
                "System.ServiceModel", "Microsoft.Bcl.AsyncInterfaces", "System.ValueTuple", "System.ComponentModel.Composition",
                "UiPath.Excel", "UiPath.OCR.Activities.Design", "UiPath.UIAutomationCore", "UiPath.Mail"
            }.Select(name => new System.Activities.Expressions.AssemblyReference
            {
                AssemblyName = new System.Reflection.AssemblyName(name)
            }).ToArray());
            // The runtime calls GetImplementation through this delegate to obtain the activity
            // body; nothing runs until the runtime asks for it.
            this.Implementation = this.GetImplementation;
            // Registers the object that supplies the compiled forms of this activity's text
            // expressions; it is given this instance so those expressions can reach the activity's
            // own arguments.
            System.Activities.Expressions.CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_42f4.AddSpecialTermToCompany_Expressions(this));
        }

        /// <summary>
        /// Returns a new tree on each call: Sequence → TryCatch (save/switch directory, attach
        /// browser and run the UI steps) with catch and finally restoring the directory. Because
        /// every node is a new object, Init never sees the same node twice within one call.
        /// </summary>
        private Activity GetImplementation()
        {
            // Re-created from the constructor map on each call, so entries recorded by Init during
            // an earlier call never carry over into this one.
            IdRefDictionary = new System.Collections.Generic.Dictionary<object, string>(ConstructorIdRefDictionary);
            // Declared on the outermost Sequence so the try, the catch and the finally can all
            // reach it. The VB expressions at the restore steps name it by the string
            // "____currentDirectory____", so this Name must stay the same.
            var ____currentDirectory____ = new Variable<System.String>
            {
                Name = "____currentDirectory____"
            };
            // Catches every System.Exception. It is built before the TryCatch that uses it and is
            // wired in through the Catches collection of the returned tree.
            var Catch_1 = new Catch<System.Exception>
            {
                Action = new ActivityAction<System.Exception>
                {
                    Handler = new System.Activities.Statements.Sequence
                    {
                        Activities =
                        {
                            new If
                            {
                                // The catch path re-evaluates the same resource condition used
                                // before the save. The save and both restores each evaluate it on
                                // their own, so they only pair up when it gives the same answer
                                // every time; if the save was skipped, the variable still holds
                                // its default when written back.
                                Condition = new InArgument<System.Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(_rm.GetString("rv4"))),
                                Then = new System.Activities.Statements.Sequence
                                {
                                    Activities =
                                    {
                                        new Assign
                                        {
                                            // The target is the process-wide
                                            // Environment.CurrentDirectory through a VB reference.
                                            // The value reads the outer variable by its name,
                                            // putting back the directory captured before the
                                            // switch.
                                            To = new OutArgument<System.String>
                                            {
                                                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>
                                                {
                                                    ExpressionText = "System.Environment.CurrentDirectory",
                                                    Result = null,
                                                    DisplayName = "VisualBasicReference<String>"
                                                }
                                            },
                                            Value = new InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("____currentDirectory____")),
                                            DisplayName = "Assign"
                                        }
                                    },
                                    DisplayName = "Sequence"
                                },
                                Else = null,
                                DisplayName = "If"
                            },
                            new Rethrow
                            {
                                DisplayName = "Rethrow"
                            }
                        },
                        DisplayName = "Sequence"
                    },
                    DisplayName = "ActivityAction`1"
                }
            };
            // Receives the browser that the scope attaches to. The UI steps in the body set no
            // Browser of their own and act through the enclosing scope instead.
            var ContextTarget = new DelegateInArgument<object>("ContextTarget");
            // Body run inside the attached browser, in this order: hostname into Origin, Navigate
            // To, check the checkbox, click the element, then wait up to 5000 ms for the
            // confirmation element. Each step runs only after the previous one completes, so the
            // result reflects the state after the click.
            var ActivityAction_1 = new ActivityAction<object>
            {
                Argument = ContextTarget,
                Handler = (System.Activities.Activity)Init(new System.Activities.Statements.Sequence
                {
                    Variables =
                    {
                        new Variable<System.String>
                        {
                            // Filled by the GetHostname step that opens the body, so any later
                            // expression in this scope that reads Origin sees that value.
                            Name = "Origin"
                        },
                        new Variable<System.String>
                        {
                            Name = "ButtonChoice"
                        },
                        new Variable<System.String>
                        {
                            Name = "OldStatus"
                        }
                    },
                    Activities =
                    {
                        GetGetHostname0(),
                        (System.Activities.Activity)Init(new UiPath.Core.Activities.NavigateTo
                        {
                            DisplayName = "Navigate To",
                            Url = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(_rm.GetString("rv26"))),
                            Browser = null,
                            ContinueOnError = null
                        }, "NavigateTo_1"),
                        (System.Activities.Activity)Init(new UiPath.Core.Activities.Check
                        {
                            DisplayName = "Check 'Special term'",
                            Action = new System.Activities.InArgument<UiPath.Core.Activities.CheckType>
                            {
                                Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.CheckType>
                                {
                                    Value = UiPath.Core.Activities.CheckType.Check,
                                    DisplayName = "Literal<CheckType>"
                                }
                            },
                            AlterIfDisabled = null,
                            DelayAfter = null,
                            DelayBefore = null,
                            Target = new Target
                            {
                                Selector = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(_rm.GetString("rv30"))),
                                InformativeScreenshot = "f1a13b576de95cf18a5ca80553c2d306",
                                TimeoutMS = new System.Activities.InArgument<System.Int32>
                                {
                                    Expression = null
                                },
                                WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>
                                {
                                    Expression = null
                                },
                                Id = new Guid("80ac9ad7-0d2f-4f30-99b3-1684e7e16a5e")
                            },
                            ContinueOnError = null
                        }, "Check_1"),
                        (System.Activities.Activity)Init(new UiPath.Core.Activities.Click
                        {
                            DisplayName = "Click 'DIV'",
                            KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>
                            {
                                Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers>
                                {
                                    Value = UiPath.Core.Activities.KeyModifiers.None,
                                    DisplayName = "Literal<KeyModifiers>"
                                }
                            },
                            CursorPosition = new UiPath.Core.Activities.CursorPosition
                            {
                                OffsetX = new System.Activities.InArgument<System.Int32>
                                {
                                    Expression = null
                                },
                                OffsetY = new System.Activities.InArgument<System.Int32>
                                {
                                    Expression = null
                                },
                                Position = UiPath.Core.Position.Center
                            },
                            CursorMotionType = null,
                            SimulateClick = new System.Activities.InArgument<System.Boolean>
                            {
                                Expression = new System.Activities.Expressions.Literal<System.Boolean>
                                {
                                    Value = true,
                                    DisplayName = "Literal<Boolean>"
                                }
                            },
                            ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>
                            {
                                Expression = new System.Activities.Expressions.Literal<UiPath.Core.ClickType>
                                {
                                    Value = UiPath.Core.ClickType.CLICK_SINGLE,
                                    DisplayName = "Literal<ClickType>"
                                }
                            },
                            MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>
                            {
                                Expression = new System.Activities.Expressions.Literal<UiPath.Core.MouseButton>
                                {
                                    Value = UiPath.Core.MouseButton.BTN_LEFT,
                                    DisplayName = "Literal<MouseButton>"
                                }
                            },
                            SendWindowMessages = null,
                            DelayMS = null,
                            DelayBefore = null,
                            AlterIfDisabled = null,
                            Target = new Target
                            {
                                Selector = new System.Activities.InArgument<System.String>
                                {
                                    Expression = new System.Activities.Expressions.Literal<System.String>
                                    {
                                        Value = _rm.GetString("rv39"),
                                        DisplayName = "Literal<String>"
                                    }
                                },
                                InformativeScreenshot = "3ad4a02fc7d6196d5a8bad1d220adc1c",
                                TimeoutMS = new System.Activities.InArgument<System.Int32>
                                {
                                    Expression = null
                                },
                                WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>
                                {
                                    Expression = null
                                },
                                Id = new Guid("50b91ff9-a692-43ce-a5b3-c676f3fad4db")
                            },
                            ContinueOnError = null
                        }, "Click_2"),
                        (System.Activities.Activity)Init(new UiPath.Core.Activities.UiElementExists
                        {
                            DisplayName = "Element Exists 'DIV'",
                            Exists = new System.Activities.OutArgument<System.Boolean>
                            {
                                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.Boolean>
                                {
                                    ExpressionText = "out_SuccessFullyAdded",
                                    Result = null,
                                    DisplayName = "VisualBasicReference<Boolean>"
                                }
                            },
                            Target = new Target
                            {
                                InformativeScreenshot = "d7b3d2361e3f32c1453f5927f4c6cf8e",
                                TimeoutMS = new System.Activities.InArgument<System.Int32>
                                {
                                    Expression = new System.Activities.Expressions.Literal<System.Int32>
                                    {
                                        Value = 5000,
                                        DisplayName = "Literal<Int32>"
                                    }
                                },
                                WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>
                                {
                                    Expression = null
                                },
                                Selector = new System.Activities.InArgument<System.String>
                                {
                                    Expression = new System.Activities.Expressions.Literal<System.String>
                                    {
                                        Value = "<webctrl aaname='Virksomhed gemt.' tag='DIV' />",
                                        DisplayName = "Literal<String>"
                                    }
                                },
                                Id = new Guid("cfc11765-b64d-4a2c-9c81-a239f3f8747a")
                            },
                            Result = null,
                            ContinueOnError = null
                        }, "UiElementExists_3"),
                    },
                    DisplayName = "Do"
                }, "Sequence_3"),
                DisplayName = "ActivityAction`1"
            };
            // The outer Sequence exists to own ____currentDirectory____; the TryCatch is its only
            // activity.
            return new System.Activities.Statements.Sequence
            {
                Variables =
                {
                    ____currentDirectory____
                },
                Activities =
                {
                    new TryCatch
                    {
                        // With a single catch for System.Exception, any exception deriving from it
                        // goes through the directory restore and is then rethrown.
                        Catches =
                        {
                            Catch_1
                        },
                        Try = new System.Activities.Statements.Sequence
                        {
                            Activities =
                            {
                                new If
                                {
                                    // Saving must happen before switching. In the other order, the
                                    // variable would capture the new directory and the later
                                    // restores would leave the process in it. For example,
                                    // starting in directory A with the resource value B: save A,
                                    // switch to B, then the finally sets A again.
                                    Condition = new InArgument<System.Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(_rm.GetString("rv4"))),
                                    Then = new System.Activities.Statements.Sequence
                                    {
                                        Activities =
                                        {
                                            new Assign
                                            {
                                                // Writes through a VariableReference bound to the
                                                // Variable object itself rather than to its name, so
                                                // this save does not depend on the Name string.
                                                To = new OutArgument<System.String>
                                                {
                                                    Expression = new System.Activities.Expressions.VariableReference<System.String>
                                                    {
                                                        Variable = ____currentDirectory____,
                                                        Result = null,
                                                        DisplayName = "VariableReference<String>"
                                                    }
                                                },
                                                Value = new InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("System.Environment.CurrentDirectory")),
                                                DisplayName = "Assign"
                                            },
                                            new Assign
                                            {
                                                To = new OutArgument<System.String>
                                                {
                                                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>
                                                    {
                                                        ExpressionText = "System.Environment.CurrentDirectory",
                                                        Result = null,
                                                        DisplayName = "VisualBasicReference<String>"
                                                    }
                                                },
                                                Value = new InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(_rm.GetString("rv13"))),
                                                DisplayName = "Assign"
                                            }
                                        },
                                        DisplayName = "Sequence"
                                    },
                                    Else = null,
                                    DisplayName = "If"
                                },
                                (System.Activities.Activity)Init(new System.Activities.Statements.Sequence
                                {
                                    Activities =
                                    {
                                        (System.Activities.Activity)Init(new BrowserScope
                                        {
                                            Body = ActivityAction_1,
                                            Browser = null,
                                            SearchScope = null,
                                            UiBrowser = null,
                                            Selector = new System.Activities.InArgument<System.String>
                                            {
                                                Expression = new System.Activities.Expressions.Literal<System.String>
                                                {
                                                    Value = "<html app='Firefox.exe' url='*elvotix.example*' />",
                                                    DisplayName = "Literal<String>"
                                                }
                                            },
                                            TimeoutMS = null,
                                            BrowserType = new System.Activities.InArgument<UiPath.Core.BrowserType>
                                            {
                                                Expression = new System.Activities.Expressions.Literal<UiPath.Core.BrowserType>
                                                {
                                                    Value = UiPath.Core.BrowserType.Firefox,
                                                    DisplayName = "Literal<BrowserType>"
                                                }
                                            },
                                            DisplayName = "Attach Browser 'Calmelor Page'",
                                            ContinueOnError = null,
                                            ContentHash = null,
                                            InformativeScreenshot = "60a9ce7a84ab26f441d70e4200ef94b8",
                                            Reference = null
                                        }, "BrowserScope_1")
                                    },
                                    DisplayName = "ElvoTix_SetCandidateStatus"
                                }, "Sequence_1")
                            },
                            DisplayName = "Sequence"
                        },
                        Finally = new If
                        {
                            Condition = new InArgument<System.Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(_rm.GetString("rv4"))),
                            Then = new System.Activities.Statements.Sequence
                            {
                                Activities =
                                {
                                    new Assign
                                    {
                                        // Runs after the try succeeds and also after the catch
                                        // rethrows. On a failure, the directory is therefore
                                        // written back twice with the same saved value, which
                                        // leaves the process in the original directory.
                                        To = new OutArgument<System.String>
                                        {
                                            Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>
                                            {
                                                ExpressionText = "System.Environment.CurrentDirectory",
                                                Result = null,
                                                DisplayName = "VisualBasicReference<String>"
                                            }
                                        },
                                        Value = new InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("____currentDirectory____")),
                                        DisplayName = "Assign"
                                    }
                                },
                                DisplayName = "Sequence"
                            },
                            Else = null,
                            DisplayName = "If"
                        },
                        DisplayName = "TryCatch"
                    }
                },
                DisplayName = "Sequence"
            };
        }

        /// <summary>
        /// Supplies the first step of the browser body, built separately and placed into the
        /// Activities list of Sequence_3.
        /// </summary>
        private Activity GetGetHostname0()
        {
            // out_Hostname is bound to the name "Origin", which resolves to the variable declared
            // on the enclosing body Sequence; the step only works when placed inside that scope.
            return new GetHostname
            {
                out_Hostname = new System.Activities.OutArgument<System.String>
                {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>
                    {
                        ExpressionText = "Origin",
                        Result = null,
                        DisplayName = "VisualBasicReference<String>"
                    }
                }
            };
        }

        /// <summary>
        /// Ids recorded from the constructor; GetImplementation copies it as the starting contents
        /// of each new IdRefDictionary.
        /// </summary>
        internal System.Collections.Generic.Dictionary<object, string> ConstructorIdRefDictionary { get; set; }

        /// <summary>
        /// Records a node under its id-ref in the constructor map and returns it unchanged, so it
        /// can wrap an object initializer inline.
        /// </summary>
        private object InitFromConstructor(object node, string idRef)
        {
            // Dictionary.Add throws ArgumentException if the same node object is recorded twice.
            ConstructorIdRefDictionary.Add(node, idRef);
            return node;
        }

        /// <summary>
        /// Replaced at the start of each GetImplementation call and null before the first one, so
        /// Init may only run after that assignment.
        /// </summary>
        internal System.Collections.Generic.Dictionary<object, string> IdRefDictionary { get; set; }

        /// <summary>
        /// Records each named node of the tree (for example "NavigateTo_1" or "BrowserScope_1")
        /// against its object while GetImplementation builds it.
        /// </summary>
        private object Init(object node, string idRef)
        {
            // Keyed by object reference; recording the same node twice in one build throws, while
            // the same id on different objects is accepted.
            IdRefDictionary.Add(node, idRef);
            // Returning the node as object lets the call wrap an initializer in place; the callers
            // cast it back to Activity.
            return node;
        }

    }
}
