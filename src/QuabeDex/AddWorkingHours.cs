/*
 * Defines a workflow activity whose body is a tree of System.Activities and UiPath nodes, built on
 * demand rather than declared in XAML. At run time it attaches to a Firefox window and runs
 * NavigateToCandidate with the candidate ID. It then runs one Check for each entry in the
 * working-hours array and finishes with SaveCandidateInfo. Around that work, a TryCatch saves the
 * process working directory and switches it when a resource-held condition is true, and restores
 * it in both the Finally and the Catch paths. The constructor must run first, because
 * GetImplementation copies the constructor's id-ref map and needs the namespace, reference and
 * compiled-expression setup.
 */
using System;
using System.Activities;
using System.Collections.Generic;
using System.ComponentModel;
using System.Resources;
[assembly: System.Reflection.AssemblyVersionAttribute("1.0.28.0")]
namespace QuabeDex
{
    
    /// <summary>
    /// Exposes the activity in the designer toolbox under the "ElvoTix" category with the display
    /// name "AddWorkingHours".
    /// </summary>
    [System.ComponentModel.BrowsableAttribute(true)]
    [System.ComponentModel.CategoryAttribute("ElvoTix")]
    [System.ComponentModel.DisplayNameAttribute("AddWorkingHours")]
    [System.ComponentModel.DescriptionAttribute("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class AddWorkingHours : System.Activities.Activity
    {
        /// <summary>
        /// Bound by name in the ForEach's VB expression text "in_WorkingHours", so renaming the
        /// property breaks that expression; an empty array gives zero Check runs, but
        /// SaveCandidateInfo still runs afterwards.
        /// </summary>
        [System.ComponentModel.CategoryAttribute("Input")]
        public System.Activities.InArgument<string[]> in_WorkingHours { get; set; }
        
        /// <summary>
        /// Only read by the expression text "in_CandidateID" handed to NavigateToCandidate in
        /// GetNavigateToCandidate2, so the property name and that string must stay in step.
        /// </summary>
        [System.ComponentModel.CategoryAttribute("Input")]
        public System.Activities.InArgument<string> in_CandidateID { get; set; }
        
        /// <summary>
        /// Passed through unchanged to SaveCandidateInfo by the expression text
        /// "in_ThrowOnSaveError"; this activity does not inspect the flag itself.
        /// </summary>
        [System.ComponentModel.CategoryAttribute("Input")]
        public System.Activities.InArgument<bool> in_ThrowOnSaveError { get; set; }

        /// <summary>
        /// Source of the VB expression texts looked up by key: "rv4" for the directory condition,
        /// "rv13" for the new directory and "rv27" for the Check selector. Changing that behaviour
        /// means editing the QuabeDex.AddWorkingHours resources in this assembly, not this file.
        /// </summary>
        private System.Resources.ResourceManager _rm = new System.Resources.ResourceManager("QuabeDex.AddWorkingHours", typeof(AddWorkingHours).Assembly);
        /// <summary>
        /// Order matters here: the id-ref map and the expression environment are set before
        /// Implementation is assigned, so that GetImplementation finds them ready whenever the
        /// runtime calls it.
        /// </summary>
        public AddWorkingHours()
        {
            ConstructorIdRefDictionary = new Dictionary<object, string>();
            // These are the namespaces the VB expression texts in the tree may use without
            // qualification, such as UiPath.Core.Activities or System.Linq; removing one can make
            // an expression that relies on it fail to resolve.
            System.Activities.Expressions.TextExpression.SetNamespacesForImplementation(this, new System.Collections.Generic.List<string>() { "System.Activities", "System.Activities.Statements", "System.Activities.Expressions", "System.Activities.Validation", "System.Activities.XamlIntegration", "Microsoft.VisualBasic", "Microsoft.VisualBasic.Activities", "System", "System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics", "System.Drawing", "System.IO", "System.Linq", "System.Net.Mail", "System.Xml", "System.Xml.Linq", "UiPath.Core", "UiPath.Core.Activities", "System.Windows.Markup", "System.Collections.ObjectModel", "System.Activities.DynamicUpdate", "System.Reflection", "System.Runtime.InteropServices", "UiPath.UIAutomationNext.Enums", "System.Runtime.Serialization" });
            // Assembly references that go with the namespace list above; every type named in an
            // expression text has to come from one of these assemblies, including the UiPath
            // packages whose activities appear in the body.
            System.Activities.Expressions.TextExpression.SetReferencesForImplementation(this, new System.Collections.Generic.List<System.Activities.Expressions.AssemblyReference>() { new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Activities") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("Microsoft.VisualBasic") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("mscorlib") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Data") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Data.DataSetExtensions") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Drawing") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Core") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Xml") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Xml.Linq") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("PresentationFramework") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("WindowsBase") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("PresentationCore") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Xaml") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPath.UiAutomation.Activities") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.ServiceModel") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("Microsoft.Bcl.AsyncInterfaces") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.ValueTuple") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.ComponentModel.Composition") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPath.Excel") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPath.Mail") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Memory") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPath.OCR.Activities.Design") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationCore") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("OfficeDevPnP.Core") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPathTeam.SharePoint") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities.Design") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationNext") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Runtime.Serialization") }, new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Runtime.WindowsRuntime") } });

            // A lambda rather than a built tree, so the body is created only when the runtime asks
            // for the implementation, and each call builds fresh activity objects.
            Implementation = () => GetImplementation();
            // Registers an instance of Namespace_7628.AddWorkingHours_Expressions, built around
            // this activity, as the compiled-expression root for the implementation, so the
            // expression texts in the tree are matched to that class at run time.
            System.Activities.Expressions.CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_7628.AddWorkingHours_Expressions(this));
        }
        
        /// <summary>
        /// Builds the full body. From outside in, it has a root Sequence holding the
        /// saved-directory variable, then a TryCatch whose Try runs the directory switch and the
        /// browser work. Its Finally and its single catch handler both put the directory back, and
        /// the handler then rethrows.
        /// </summary>
        private System.Activities.Activity GetImplementation()
        {
            // Starts from a copy of the constructor entries so that the Init calls below add to a
            // per-build map; because the map is rebuilt on every call, repeated builds do not hit
            // Dictionary.Add duplicate-key exceptions from earlier builds.
            IdRefDictionary = new Dictionary<object, string>(ConstructorIdRefDictionary);

            // Declared on the root Sequence instead of inside Try, so the same variable is in
            // scope for the save in Try, the restore in Finally and the restore in the catch
            // handler.
            System.Activities.Variable<string> nuv0 = new System.Activities.Variable<string>() { Name = "____currentDirectory____", Modifiers = System.Activities.VariableModifiers.None };
            // Catches every System.Exception. When the "rv4" condition holds it first writes the
            // saved value back to Environment.CurrentDirectory, then uses Rethrow so that the
            // caller still receives the original exception.
            System.Activities.Statements.Catch<System.Exception> nu0 = new System.Activities.Statements.Catch<System.Exception>()
            {
                Action = new System.Activities.ActivityAction<System.Exception>()
                {
                    Handler = new System.Activities.Statements.Sequence()
                    {
                        Activities = 
                            {
                                new System.Activities.Statements.If()
                                {
                                    // Uses the same "rv4" key as the save step and the Finally
                                    // restore, so save and restore are gated by one condition; if
                                    // it is false, nothing is saved and nothing is written back.
                                    Condition = new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4")),
                                    Then = new System.Activities.Statements.Sequence()
                                    {
                                        Activities = 
                                            {
                                                new System.Activities.Statements.Assign()
                                                {
                                                    // Writes to Environment.CurrentDirectory through a
                                                    // VB reference, and the value comes from the text
                                                    // "____currentDirectory____", which names the
                                                    // variable nuv0; that name and the variable's Name
                                                    // must match.
                                                    To = new System.Activities.OutArgument<string>()
                                                    {
                                                        Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                                                        {
                                                            ExpressionText = "System.Environment.CurrentDirectory",
                                                            Result = null,
                                                            DisplayName = "VisualBasicReference<String>"
                                                        },
                                                        EvaluationOrder = -1
                                                    },
                                                    Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("____currentDirectory____")),
                                                    DisplayName = "Assign"
                                                }
                                            },
                                        DisplayName = "Sequence"
                                    },
                                    Else = null,
                                    DisplayName = "If"
                                }, new System.Activities.Statements.Rethrow() { DisplayName = "Rethrow" }
                            },
                        DisplayName = "Sequence"
                    },
                    DisplayName = "ActivityAction`1"
                }
            };
            // Root returned by GetImplementation: a single TryCatch inside a Sequence whose only
            // job is to own nuv0.
            System.Activities.Statements.Sequence nu1 = new System.Activities.Statements.Sequence()
            {
                Variables = 
                    {
                        nuv0
                    },
                Activities = 
                    {
                        new System.Activities.Statements.TryCatch()
                        {
                            // Runs two steps in order: the optional directory switch, then the
                            // Sequence that attaches to the browser, navigates, checks the entries
                            // and saves.
                            Try = new System.Activities.Statements.Sequence()
                            {
                                Activities = 
                                    {
                                        new System.Activities.Statements.If()
                                        {
                                            // Both assignments below sit under this one condition.
                                            // When it is true, the old directory is stored first
                                            // and the new one from "rv13" is applied second, and
                                            // the browser work then runs under the switched
                                            // directory.
                                            Condition = new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4")),
                                            Then = new System.Activities.Statements.Sequence()
                                            {
                                                Activities = 
                                                    {
                                                        new System.Activities.Statements.Assign()
                                                        {
                                                            // The save has to come before the change on the next
                                                            // Assign. In the opposite order, nuv0 would hold the
                                                            // new directory, and the restores would leave the
                                                            // process in it.
                                                            To = new System.Activities.OutArgument<string>()
                                                            {
                                                                Expression = new System.Activities.Expressions.VariableReference<string>()
                                                                {
                                                                    Variable = nuv0,
                                                                    Result = null,
                                                                    DisplayName = "VariableReference<String>"
                                                                },
                                                                EvaluationOrder = -1
                                                            },
                                                            Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("System.Environment.CurrentDirectory")),
                                                            DisplayName = "Assign"
                                                        }, new System.Activities.Statements.Assign()
                                                        {
                                                            To = new System.Activities.OutArgument<string>()
                                                            {
                                                                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                                                                {
                                                                    ExpressionText = "System.Environment.CurrentDirectory",
                                                                    Result = null,
                                                                    DisplayName = "VisualBasicReference<String>"
                                                                },
                                                                EvaluationOrder = -1
                                                            },
                                                            Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(_rm.GetString("rv13"))),
                                                            DisplayName = "Assign"
                                                        }
                                                    },
                                                DisplayName = "Sequence"
                                            },
                                            Else = null,
                                            DisplayName = "If"
                                        },
                                        (System.Activities.Activity)Init(new System.Activities.Statements.Sequence()
                                        {
                                            Activities = 
                                                {
                                                    (System.Activities.Activity)Init(new UiPath.Core.Activities.BrowserScope()
                                                    {
                                                        Body = new System.Activities.ActivityAction<object>()
                                                        {
                                                            Argument = new System.Activities.DelegateInArgument<object>() { Name = "ContextTarget" },
                                                            Handler = (System.Activities.Activity)Init(new System.Activities.Statements.Sequence()
                                                            {
                                                                Variables = 
                                                                    {
                                                                        new System.Activities.Variable<string>() { Name = "HostName", Modifiers = System.Activities.VariableModifiers.None }
                                                                    },
                                                                Activities = 
                                                                    {
                                                                        GetNavigateToCandidate2(),
                                                                        (System.Activities.Activity)Init(new UiPath.Core.Activities.ForEach<string>()
                                                                        {
                                                                            Body = new System.Activities.ActivityAction<string>()
                                                                            {
                                                                                Argument = new System.Activities.DelegateInArgument<string>() { Name = "item" },
                                                                                Handler = (System.Activities.Activity)Init(new System.Activities.Statements.Sequence()
                                                                                {
                                                                                    Activities = 
                                                                                        {
                                                                                            (System.Activities.Activity)Init(new UiPath.Core.Activities.Check()
                                                                                            {
                                                                                                Action = new System.Activities.InArgument<UiPath.Core.Activities.CheckType>()
                                                                                                {
                                                                                                    Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.CheckType>()
                                                                                                    {
                                                                                                        Value = UiPath.Core.Activities.CheckType.Check,
                                                                                                        Result = null,
                                                                                                        DisplayName = "Literal<CheckType>"
                                                                                                    },
                                                                                                    EvaluationOrder = -1
                                                                                                },
                                                                                                ContinueOnError = null,
                                                                                                DelayBefore = null,
                                                                                                DelayAfter = null,
                                                                                                AlterIfDisabled = null,
                                                                                                Target = new UiPath.Core.Activities.Target()
                                                                                                {
                                                                                                    Selector = new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(_rm.GetString("rv27")),
                                                                                                    TimeoutMS = new System.Activities.InArgument<int>() { Expression = null, EvaluationOrder = -1 },
                                                                                                    WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>() { Expression = null, EvaluationOrder = -1 },
                                                                                                    InformativeScreenshot = "3ed1c9bc88858bfb3a38bcc7a348433b",
                                                                                                    Id = new System.Guid("bcef14ea-97b0-438c-8c07-1918841ffc71")
                                                                                                },
                                                                                                DisplayName = "Check 'INPUT'"
                                                                                            }, "Check_1")
                                                                                        },
                                                                                    DisplayName = "Body"
                                                                                }, "Sequence_4"),
                                                                                DisplayName = "ActivityAction`1"
                                                                            },
                                                                            CurrentIndex = null,
                                                                            Values = new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Collections.IEnumerable>("in_WorkingHours"),
                                                                            DisplayName = "For Each"
                                                                        }, "ForEach`1_1"),
                                                                        GetSaveCandidateInfo3()
                                                                    },
                                                                DisplayName = "Do"
                                                            }, "Sequence_2"),
                                                            DisplayName = "ActivityAction`1"
                                                        },
                                                        Selector = new System.Activities.InArgument<string>()
                                                        {
                                                            Expression = new System.Activities.Expressions.Literal<string>()
                                                            {
                                                                Value = "<html app='Firefox.exe' url='*elvotix.example*' />",
                                                                Result = null,
                                                                DisplayName = "Literal<String>"
                                                            },
                                                            EvaluationOrder = -1
                                                        },
                                                        BrowserType = new System.Activities.InArgument<UiPath.Core.BrowserType>()
                                                        {
                                                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.BrowserType>()
                                                            {
                                                                Value = UiPath.Core.BrowserType.Firefox,
                                                                Result = null,
                                                                DisplayName = "Literal<BrowserType>"
                                                            },
                                                            EvaluationOrder = -1
                                                        },
                                                        SearchScope = null,
                                                        Browser = null,
                                                        TimeoutMS = null,
                                                        ContinueOnError = null,
                                                        InformativeScreenshot = "5b3e58487a84d0ca4b29a791be733bc6",
                                                        UiBrowser = null,
                                                        Reference = null,
                                                        ContentHash = null,
                                                        DisplayName = "Attach Browser 'Elvotix'"
                                                    }, "BrowserScope_1")
                                                },
                                            DisplayName = "ElvoTix_AddWorkingHours"
                                        }, "Sequence_1")
                                    },
                                DisplayName = "Sequence"
                            },
                            Finally = new System.Activities.Statements.If()
                            {
                                Condition = new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4")),
                                Then = new System.Activities.Statements.Sequence()
                                {
                                    Activities = 
                                        {
                                            new System.Activities.Statements.Assign()
                                            {
                                                // Runs once the Try or a catch completes and
                                                // restores the directory saved in nuv0, under the
                                                // same "rv4" condition as the save.
                                                To = new System.Activities.OutArgument<string>()
                                                {
                                                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                                                    {
                                                        ExpressionText = "System.Environment.CurrentDirectory",
                                                        Result = null,
                                                        DisplayName = "VisualBasicReference<String>"
                                                    },
                                                    EvaluationOrder = -1
                                                },
                                                Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("____currentDirectory____")),
                                                DisplayName = "Assign"
                                            }
                                        },
                                    DisplayName = "Sequence"
                                },
                                Else = null,
                                DisplayName = "If"
                            },
                            Catches = 
                                {
                                    nu0
                                },
                            DisplayName = "TryCatch"
                        }
                    },
                DisplayName = "Sequence"
            };
            // Hands the runtime this freshly built tree; every node passed through Init above has
            // by now been added to IdRefDictionary under its id-ref label.
            return nu1;
        }
        
        /// <summary>
        /// Wraps the child NavigateToCandidate activity and binds its input to this activity's
        /// in_CandidateID by expression text; it runs first inside the browser scope, before any
        /// Check.
        /// </summary>
        private System.Activities.Activity GetNavigateToCandidate2()
        {
            // The argument is a VisualBasicValue, so the candidate ID is read when the child runs
            // rather than copied when the tree is built.
            return new NavigateToCandidate() { in_CandidateID = new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("in_CandidateID") };
        }
        
        /// <summary>
        /// Builds the last step of the browser body. It runs once, after the ForEach has checked
        /// every working-hours entry, and passes through in_ThrowOnSaveError.
        /// </summary>
        private System.Activities.Activity GetSaveCandidateInfo3()
        {
            // out_ValidationErrors and out_SaveSuccess get OutArguments with no expression, so the
            // values SaveCandidateInfo produces are not stored anywhere in this activity.
            return new SaveCandidateInfo() { out_ValidationErrors = new System.Activities.OutArgument<string>() { Expression = null, EvaluationOrder = -1 }, out_SaveSuccess = new System.Activities.OutArgument<bool>() { Expression = null, EvaluationOrder = -1 }, in_ThrowOnSaveError = new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>("in_ThrowOnSaveError") };
        }

        /// <summary>
        /// Holds entries recorded while the constructor runs; GetImplementation copies it into
        /// IdRefDictionary rather than sharing it, so per-build additions never land here.
        /// </summary>
        internal Dictionary<object, string> ConstructorIdRefDictionary { get; set; }
        /// <summary>
        /// Records a constructor-time node under an id-ref label and returns the same node, so it
        /// can be used inline inside an object initializer; Dictionary.Add throws if that node
        /// object is already a key.
        /// </summary>
        private object InitFromConstructor(object node, string idRef)
        {
            // Only the node is the key, so two different nodes may share an idRef label, but
            // adding the same node twice throws ArgumentException.
            ConstructorIdRefDictionary.Add(node, idRef);
            return node;
        }
        /// <summary>
        /// Reset by each GetImplementation call to a copy of ConstructorIdRefDictionary, then
        /// filled by Init as the tree is built, with labels like "Check_1" and "BrowserScope_1".
        /// </summary>
        internal Dictionary<object, string> IdRefDictionary { get; set; }
        /// <summary>
        /// Wrapped around a node inside the tree's initializers. It records the node with its label
        /// and returns it unchanged, which is why callers cast the result back to
        /// System.Activities.Activity.
        /// </summary>
        private object Init(object node, string idRef)
        {
            // Relies on IdRefDictionary having been set at the start of GetImplementation; calling
            // Init before that would find a null map.
            IdRefDictionary.Add(node, idRef);
            return node;
        }
    }
}
