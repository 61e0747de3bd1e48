/*
 * Defines a UiPath workflow activity, built in code, that attaches to a browser window, clears any
 * flash messages still showing, clicks a save control and then reads the page to decide whether
 * the save worked. The constructor registers the expression imports, the assembly references and
 * the compiled-expression root, and points Implementation at GetImplementation. GetImplementation
 * builds the activity tree each time it is called, and passes nodes through Init so that each one
 * is recorded in IdRefDictionary. The result comes back through out_SaveSuccess and
 * out_ValidationErrors, and in_ThrowOnSaveError can turn a failed save into an exception. Around
 * the browser work, the process working directory may be switched and is then restored on both the
 * error path and the normal path.
 */
using System;
using System.Activities;
using System.Activities.Expressions;
using System.Activities.Statements;
using System.Activities.Validation;
using System.Activities.XamlIntegration;
using System.ComponentModel;
using System.Data;
using Microsoft.VisualBasic.Activities;
using System.Collections.Generic;
using System.Linq;
using System.Net.Mail;
using System.Xml;
using UiPath.Core;
using UiPath.Core.Activities;
using System.Windows.Markup;
using System.Diagnostics;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Activities.DynamicUpdate;
using UiPath.UIAutomationNext.Enums;

namespace QuabeDex
{
    /// <summary>
    /// Workflow activity built in code. It attaches to a Firefox window whose url matches the
    /// ElvoTix site, saves the record and reports the outcome through its out arguments.
    /// </summary>
    [Browsable(true)]
    [Category("ElvoTix")]
    [DisplayName("SaveCandidateInfo")]
    [Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class SaveCandidateInfo : Activity
    {
        /// <summary>
        /// Written only when the save is not recognised as successful. If the validation element is
        /// found, its text is read in first and then replaced by the value of the resource
        /// expression rv73. If it is not found, it gets the literal "No flash message exists". The
        /// success branch does not assign it.
        /// </summary>
        [Category("Output")]
        public OutArgument<string> out_ValidationErrors { get; set; }

        /// <summary>
        /// Set to true only when the info message text, lowercased, contains "gemt". Both failure
        /// branches set it to false. The final throw check reads it, so every path through the
        /// outcome logic assigns it before that check runs.
        /// </summary>
        [Category("Output")]
        public OutArgument<bool> out_SaveSuccess { get; set; }

        /// <summary>
        /// Read only in the final check, together with out_SaveSuccess. When this is true and the
        /// save failed, the activity throws the exception built by the rv80 expression instead of
        /// returning normally.
        /// </summary>
        [Category("Input")]
        public InArgument<bool> in_ThrowOnSaveError { get; set; }

        /// <summary>
        /// Supplies the selector strings and the VB expression texts that are looked up by keys
        /// such as rv4, rv33 and rv52. The lookups run inside GetImplementation, so a missing key
        /// shows up when the tree is built, not when the activity executes.
        /// </summary>
        System.Resources.ResourceManager _rm = new global::System.Resources.ResourceManager("QuabeDex.SaveCandidateInfo", typeof(SaveCandidateInfo).Assembly);

        /// <summary>
        /// Only sets up metadata. The activity tree is not built here but later, through the
        /// Implementation delegate.
        /// </summary>
        public SaveCandidateInfo()
        {
            // Has to exist before any InitFromConstructor call adds to it. GetImplementation
            // copies it as the starting content of IdRefDictionary.
            this.ConstructorIdRefDictionary = new global::System.Collections.Generic.Dictionary<object, string>();
            // Sets the imports that the VisualBasicValue and VisualBasicReference texts in the
            // tree are resolved against, for example the ToLower and Contains calls used on
            // InfoMessage.
            TextExpression.SetNamespacesForImplementation(this, new string[]
              {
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
                "System.Runtime.Serialization",
                "System.Reflection",
                "System.Runtime.InteropServices",
                "System.Activities.DynamicUpdate",
                "UiPath.UIAutomationNext.Enums"
              });

            // Lists the assemblies whose types the expression texts may refer to, alongside the
            // imports set above.
            TextExpression.SetReferencesForImplementation(this, new[]
              {
                new AssemblyReference { AssemblyName = new AssemblyName("System.Activities") },
                new AssemblyReference { AssemblyName = new AssemblyName("Microsoft.VisualBasic") },
                new AssemblyReference { AssemblyName = new AssemblyName("mscorlib") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.Data") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.Data.DataSetExtensions") },
                new AssemblyReference { AssemblyName = new AssemblyName("System") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.Drawing") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.Core") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.Xml") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.Xml.Linq") },
                new AssemblyReference { AssemblyName = new AssemblyName("PresentationFramework") },
                new AssemblyReference { AssemblyName = new AssemblyName("WindowsBase") },
                new AssemblyReference { AssemblyName = new AssemblyName("PresentationCore") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.Xaml") },
                new AssemblyReference { AssemblyName = new AssemblyName("UiPath.System.Activities") },
                new AssemblyReference { AssemblyName = new AssemblyName("UiPath.UiAutomation.Activities") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.Runtime.Serialization") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.Memory") },
                new AssemblyReference { AssemblyName = new AssemblyName("UiPath.System.Activities.Design") },
                new AssemblyReference { AssemblyName = new AssemblyName("UiPath.UIAutomationNext") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.ServiceModel") },
                new AssemblyReference { AssemblyName = new AssemblyName("Microsoft.Bcl.AsyncInterfaces") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.ValueTuple") },
                new AssemblyReference { AssemblyName = new AssemblyName("System.ComponentModel.Composition") },
                new AssemblyReference { AssemblyName = new AssemblyName("UiPath.Excel") },
                new AssemblyReference { AssemblyName = new AssemblyName("UiPath.Mail") },
                new AssemblyReference { AssemblyName = new AssemblyName("UiPath.OCR.Activities.Design") },
                new AssemblyReference { AssemblyName = new AssemblyName("UiPath.UIAutomationCore") },
              });

            // The workflow runtime calls this delegate when it needs the activity's body. Every
            // call returns a newly built tree, together with a new IdRefDictionary.
            this.Implementation = GetImplementation;
            // Registers an object that provides compiled versions of the tree's text expressions.
            // Expression texts that are changed without updating that object will no longer match
            // it.
            CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_3f14.SaveCandidateInfo_Expressions(this));
        }

        /// <summary>
        /// Builds the targets first, then the action that runs inside the browser scope, and then
        /// the outer try/catch/finally that wraps the scope and handles the working-directory
        /// switch. The order of the steps inside the returned Sequence is the order in which they
        /// run.
        /// </summary>
        private Activity GetImplementation()
        {
            // Starts from a copy of the constructor entries so that each build gets its own
            // dictionary. This has to happen before the first Init call, because Init adds to this
            // property and would fail while it is still null.
            this.IdRefDictionary = new Dictionary<object, string>(this.ConstructorIdRefDictionary);
            // Keeps the working directory from before the switch. Its Name is what the restore
            // expressions in the catch and in the finally refer to, so renaming it breaks the
            // restore.
            var currentDirectory = new Variable<string>() {
              Name = @"____currentDirectory____",
              Modifiers = VariableModifiers.None
            };

            // Used by the existence check in the dismiss loop. The 500 ms timeout, with no wait
            // for ready, keeps each check short when no message is on the page, so the loop can
            // end quickly.
            var flashMessageTarget = new Target() {
              Selector = new InArgument<string>(new Literal<string>() { Value = _rm.GetString("rv33"), DisplayName = @"Literal<String>" }),
              TimeoutMS = new InArgument<int>(new Literal<int>() { Value = 500, DisplayName = @"Literal<Int32>" }),
              WaitForReady = new InArgument<WaitForReady>(new Literal<WaitForReady>() { Value = WaitForReady.NONE, DisplayName = @"Literal<WaitForReady>" }),
              InformativeScreenshot = @"8e5e67d29becdc175f686ab4cfa1ca81",
              Id = new Guid("a75add17-d21b-4752-9547-87c40088bedf")
            };

            // Has the same selector as the existence target, so the click goes to whatever element
            // that check found. It has no informative screenshot.
            var flashMessageClickTarget = new Target() {
              Selector = new InArgument<string>(new Literal<string>() { Value = _rm.GetString("rv33"), DisplayName = @"Literal<String>" }),
              TimeoutMS = new InArgument<int>(new Literal<int>() { Value = 500, DisplayName = @"Literal<Int32>" }),
              WaitForReady = new InArgument<WaitForReady>(new Literal<WaitForReady>() { Value = WaitForReady.NONE, DisplayName = @"Literal<WaitForReady>" }),
              Id = new Guid("65b4f03e-da5e-4a38-a889-f03494aedbb7")
            };

            // Leaves the timeout and the wait-for-ready mode unset, so the click uses the defaults
            // of the Click activity.
            var saveButtonTarget = new Target() {
              Selector = new InArgument<string>(new Literal<string>() { Value = _rm.GetString("rv49"), DisplayName = @"Literal<String>" }),
              TimeoutMS = new InArgument<int>(),
              WaitForReady = new InArgument<WaitForReady>(),
              InformativeScreenshot = @"46be1a7beca9b1476d93a633776f82f6",
              Id = new Guid("86962b7d-78a1-4c54-a29a-d42cdae1f01b")
            };

            // Allows up to 30000 ms and waits for COMPLETE, so a single Get Text attempt can block
            // for as long as 30 seconds before it fails into the catch.
            var infoMessageTarget = new Target() {
              Selector = new InArgument<string>(new Literal<string>() { Value = _rm.GetString("rv60"), DisplayName = @"Literal<String>" }),
              TimeoutMS = new InArgument<int>(new Literal<int>() { Value = 30000, DisplayName = @"Literal<Int32>" }),
              WaitForReady = new InArgument<WaitForReady>(new Literal<WaitForReady>() { Value = WaitForReady.COMPLETE, DisplayName = @"Literal<WaitForReady>" }),
              Id = new Guid("27461ce7-91eb-451c-a728-2940bea4ee73")
            };

            // Shares selector rv69 with the text target. This check can wait up to 30000 ms, so
            // when no validation element appears the failure path takes about that long before it
            // reports.
            var validationExistsTarget = new Target() {
              Selector = new InArgument<string>(new Literal<string>() { Value = _rm.GetString("rv69"), DisplayName = @"Literal<String>" }),
              TimeoutMS = new InArgument<int>(new Literal<int>() { Value = 30000, DisplayName = @"Literal<Int32>" }),
              WaitForReady = new InArgument<WaitForReady>(),
              Id = new Guid("6be80ccd-10dd-413c-91fb-a5197b1ba875")
            };

            // Reads text from the element that the existence check just found. Its timeout is left
            // unset.
            var validationTextTarget = new Target() {
              Selector = new InArgument<string>(new Literal<string>() { Value = _rm.GetString("rv69"), DisplayName = @"Literal<String>" }),
              TimeoutMS = new InArgument<int>(),
              WaitForReady = new InArgument<WaitForReady>(new Literal<WaitForReady>() { Value = WaitForReady.COMPLETE, DisplayName = @"Literal<WaitForReady>" }),
              Id = new Guid("27461ce7-91eb-451c-a728-2940bea4ee73")
            };

            // Runs inside the browser scope in three stages. First, a do-while checks for the
            // flash element and clicks it, with ContinueOnError set, as long as it is still found,
            // so it always runs at least once. Next, it clicks the save target. Then a second
            // do-while, whose condition is the rv52 expression, repeatedly tries Get Text into
            // InfoMessage: a failed attempt is caught, followed by a 500 ms delay, and TryCount
            // rises by one on every pass. InfoMessage is written to the output before the outcome
            // is decided.
            var browserBody = new ActivityAction<object>() {
              Argument = new DelegateInArgument<object>(@"ContextTarget"),
              Handler = (Sequence)Init(new Sequence() {
                Variables = {
                  new Variable<string>() {
                    // Starts as empty, so if no Get Text attempt succeeds, the "gemt" check fails
                    // and the validation branch runs. For example, "Record GEMT" is lowercased to
                    // "record gemt", matches, and sets success to true. Otherwise the code checks
                    // the validation element: if it exists, its text goes into
                    // out_ValidationErrors, which is then replaced by the rv73 value, logged at
                    // Trace level and marked false; if not, it logs, stores "No flash message
                    // exists" and marks false. Last, andAlso throws rv80 only when the save failed
                    // and in_ThrowOnSaveError is true.
                    Name = @"InfoMessage",
                    Default = new VisualBasicValue<string>(@"string.Empty") { DisplayName = @"VisualBasicValue<String>" },
                    Modifiers = VariableModifiers.None
                  },
                  new Variable<bool>() { Name = @"ExistingFlashMessageFound", Modifiers = VariableModifiers.None },
                  new Variable<int>() { Name = @"TryCount", Modifiers = VariableModifiers.None },
                  new Variable<bool>() { Name = @"FlashMessageExists", Modifiers = VariableModifiers.None }
                },
                Activities = {
                  (InterruptibleDoWhile)Init(new InterruptibleDoWhile() {
                    Condition = new VisualBasicValue<bool>(@"ExistingFlashMessageFound") { DisplayName = @"VisualBasicValue<Boolean>" },
                    Body = (Sequence)Init(new Sequence() {
                      Activities = {
                        (UiElementExists)Init(new UiElementExists() {
                          Exists = new OutArgument<bool>(new VisualBasicReference<bool>(@"ExistingFlashMessageFound") { DisplayName = @"VisualBasicReference<Boolean>" }),
                          Target = flashMessageTarget,
                          DisplayName = @"Element Exists 'DIV'"
                        }, "UiElementExists_3"),
                        (If)Init(new If() {
                          Condition = new InArgument<bool>(new VisualBasicValue<bool>(@"ExistingFlashMessageFound")),
                          Then = (Click)Init(new Click() {
                            KeyModifiers = new InArgument<KeyModifiers>(new Literal<KeyModifiers>() { Value = KeyModifiers.None, DisplayName = @"Literal<KeyModifiers>" }),
                            CursorPosition = new CursorPosition() {
                              OffsetX = new InArgument<int>(),
                              OffsetY = new InArgument<int>(),
                              Position = Position.Center
                            },
                            SimulateClick = new InArgument<bool>(new Literal<bool>() { Value = true, DisplayName = @"Literal<Boolean>" }),
                            ClickType = new InArgument<ClickType>(new Literal<ClickType>() { Value = ClickType.CLICK_SINGLE, DisplayName = @"Literal<ClickType>" }),
                            MouseButton = new InArgument<MouseButton>(new Literal<MouseButton>() { Value = MouseButton.BTN_LEFT, DisplayName = @"Literal<MouseButton>" }),
                            Target = flashMessageClickTarget,
                            ContinueOnError = new InArgument<bool>(new Literal<bool>() { Value = true, DisplayName = @"Literal<Boolean>" }),
                            DisplayName = @"Click"
                          }, "Click_2"),
                          DisplayName = @"If"
                        }, "If_3")
                      },
                      DisplayName = @"Body"
                    }, "Sequence_6"),
                    DisplayName = @"Do While"
                  }, "InterruptibleDoWhile_1"),
                  (Click)Init(new Click() {
                    KeyModifiers = new InArgument<KeyModifiers>(new Literal<KeyModifiers>() { Value = KeyModifiers.None, DisplayName = @"Literal<KeyModifiers>" }),
                    CursorPosition = new CursorPosition() {
                      OffsetX = new InArgument<int>(),
                      OffsetY = new InArgument<int>(),
                      Position = Position.Center
                    },
                    SimulateClick = new InArgument<bool>(new Literal<bool>() { Value = true, DisplayName = @"Literal<Boolean>" }),
                    ClickType = new InArgument<ClickType>(new Literal<ClickType>() { Value = ClickType.CLICK_SINGLE, DisplayName = @"Literal<ClickType>" }),
                    MouseButton = new InArgument<MouseButton>(new Literal<MouseButton>() { Value = MouseButton.BTN_LEFT, DisplayName = @"Literal<MouseButton>" }),
                    Target = saveButtonTarget,
                    DisplayName = @"Click 'DIV'"
                  }, "Click_1"),
                  (InterruptibleDoWhile)Init(new InterruptibleDoWhile() {
                    Condition = new VisualBasicValue<bool>(_rm.GetString("rv52")) { DisplayName = @"VisualBasicValue<Boolean>" },
                    Body = (Sequence)Init(new Sequence() {
                      Activities = {
                        (TryCatch)Init(new TryCatch() {
                          Try = (GetValue)Init(new GetValue() {
                            Value = new OutArgument<string>(new VisualBasicReference<string>(@"InfoMessage") { DisplayName = @"VisualBasicReference<String>" }),
                            ContinueOnError = new InArgument<bool>(new Literal<bool>() { Value = false, DisplayName = @"Literal<Boolean>" }),
                            Target = infoMessageTarget,
                            DisplayName = @"Get Text"
                          }, "GetValue_2"),
                          Catches = {
                            (Catch<Exception>)Init(new Catch<Exception>() {
                              Action = new ActivityAction<Exception>() {
                                Argument = new DelegateInArgument<Exception>(@"exception"),
                                Handler = (Delay)Init(new Delay() {
                                  Duration = new InArgument<TimeSpan>(new Literal<TimeSpan>() { Value = TimeSpan.FromMilliseconds(500), DisplayName = @"Literal<TimeSpan>" }),
                                  DisplayName = @"Delay"
                                }, "Delay_1"),
                                DisplayName = @"ActivityAction`1"
                              }
                            }, "Catch`1_1")
                          },
                          DisplayName = @"Try Catch"
                        }, "TryCatch_1"),
                        (Assign)Init(new Assign() {
                          To = new OutArgument<int>(new VisualBasicReference<int>(@"TryCount") { DisplayName = @"VisualBasicReference<Int32>" }),
                          Value = new InArgument<int>(new VisualBasicValue<int>(@"TryCount+1")),
                          DisplayName = @"Assign"
                        }, "Assign_4")
                      },
                      DisplayName = @"Body"
                    }, "Sequence_7"),
                    DisplayName = @"Do While"
                  }, "InterruptibleDoWhile_2"),
                  (WriteLine)Init(new WriteLine() {
                    Text = new InArgument<string>(new VisualBasicValue<string>(@"InfoMessage")),
                    DisplayName = @"Write Line"
                  }, "WriteLine_1"),
                  (If)Init(new If() {
                    Condition = new InArgument<bool>(new VisualBasicValue<bool>("InfoMessage.ToLower.Contains(\"gemt\")")),
                    Then = (Assign)Init(new Assign() {
                      To = new OutArgument<bool>(new VisualBasicReference<bool>(@"out_SaveSuccess") { DisplayName = @"VisualBasicReference<Boolean>" }),
                      Value = new InArgument<bool>(new Literal<bool>() { Value = true, DisplayName = @"Literal<Boolean>" }),
                      DisplayName = @"Assign"
                    }, "Assign_2"),
                    Else = (Sequence)Init(new Sequence() {
                      Activities = {
                        (UiElementExists)Init(new UiElementExists() {
                          Exists = new OutArgument<bool>(new VisualBasicReference<bool>(@"FlashMessageExists") { DisplayName = @"VisualBasicReference<Boolean>" }),
                          Target = validationExistsTarget,
                          DisplayName = @"Element Exists"
                        }, "UiElementExists_4"),
                        (If)Init(new If() {
                          Condition = new InArgument<bool>(new VisualBasicValue<bool>(@"FlashMessageExists")),
                          Then = (Sequence)Init(new Sequence() {
                            Activities = {
                              (GetValue)Init(new GetValue() {
                                Value = new OutArgument<string>(new VisualBasicReference<string>(@"out_ValidationErrors") { DisplayName = @"VisualBasicReference<String>" }),
                                Target = validationTextTarget,
                                DisplayName = @"Get Text"
                              }, "GetValue_3"),
                              (Assign)Init(new Assign() {
                                To = new OutArgument<string>(new VisualBasicReference<string>(@"out_ValidationErrors") { DisplayName = @"VisualBasicReference<String>" }),
                                Value = new InArgument<string>(new VisualBasicValue<string>(_rm.GetString("rv73"))),
                                DisplayName = @"Assign"
                              }, "Assign_1"),
                              (LogMessage)Init(new LogMessage() {
                                Message = new InArgument<object>(new VisualBasicValue<object>("\"Validation Errors: \"+out_ValidationErrors")),
                                Level = new InArgument<LogLevel>(new Literal<LogLevel>() { Value = LogLevel.Trace, DisplayName = @"Literal<LogLevel>" }),
                                DisplayName = @"Log Message"
                              }, "LogMessage_1"),
                              (Assign)Init(new Assign() {
                                To = new OutArgument<bool>(new VisualBasicReference<bool>(@"out_SaveSuccess") { DisplayName = @"VisualBasicReference<Boolean>" }),
                                Value = new InArgument<bool>(new Literal<bool>() { Value = false, DisplayName = @"Literal<Boolean>" }),
                                DisplayName = @"Assign"
                              }, "Assign_3")
                            },
                            DisplayName = @"Sequence"
                          }, "Sequence_8"),
                          Else = (Sequence)Init(new Sequence() {
                            Activities = {
                              (LogMessage)Init(new LogMessage() {
                                Message = new InArgument<object>(new VisualBasicValue<object>("\"FlashMessage element not found\"")),
                                Level = new InArgument<LogLevel>(new Literal<LogLevel>() { Value = LogLevel.Trace, DisplayName = @"Literal<LogLevel>" }),
                                DisplayName = @"Log Message"
                              }, "LogMessage_2"),
                              (Assign)Init(new Assign() {
                                To = new OutArgument<string>(new VisualBasicReference<string>(@"out_ValidationErrors") { DisplayName = @"VisualBasicReference<String>" }),
                                Value = new InArgument<string>(new Literal<string>() { Value = @"No flash message exists", DisplayName = @"Literal<String>" }),
                                DisplayName = @"Assign"
                              }, "Assign_6"),
                              (Assign)Init(new Assign() {
                                To = new OutArgument<bool>(new VisualBasicReference<bool>(@"out_SaveSuccess") { DisplayName = @"VisualBasicReference<Boolean>" }),
                                Value = new InArgument<bool>(new Literal<bool>() { Value = false, DisplayName = @"Literal<Boolean>" }),
                                DisplayName = @"Assign"
                              }, "Assign_5")
                            },
                            DisplayName = @"Sequence"
                          }, "Sequence_9"),
                          DisplayName = @"If"
                        }, "If_4")
                      },
                      DisplayName = @"Sequence"
                    }, "Sequence_4"),
                    DisplayName = @"If"
                  }, "If_1"),
                  (If)Init(new If() {
                    Condition = new InArgument<bool>(new VisualBasicValue<bool>(@"not out_SaveSuccess andAlso in_ThrowOnSaveError")),
                    Then = (Throw)Init(new Throw() {
                      Exception = new InArgument<Exception>(new VisualBasicValue<Exception>(_rm.GetString("rv80"))),
                      DisplayName = @"Throw"
                    }, "Throw_1"),
                    Else = (Sequence)Init(new Sequence() { DisplayName = @"Sequence" }, "Sequence_5"),
                    DisplayName = @"If"
                  }, "If_2")
                },
                DisplayName = @"Do"
              }, "Sequence_2"),
              DisplayName = @"ActivityAction`1"
            };

            // The outer sequence owns currentDirectory, so the variable is still in scope for the
            // catch and the finally. If the try body fails, the catch restores the directory and
            // rethrows; the finally then assigns the same saved value again. When the try body
            // succeeds, only the finally restores it.
            return new Sequence() {
              Variables = { currentDirectory },
              Activities = { new TryCatch() {
              // Any working-directory switch is made before the browser scope starts, so the
              // browser steps and their expressions run with the new directory.
              Try = new Sequence() {
              Activities = {
                new If() {
                  // The same rv4 expression text also guards the restore in the catch and in the
                  // finally. A restore therefore happens only when the guard gives the same answer
                  // at each point. When it is false, currentDirectory is never assigned and no
                  // restore is attempted.
                  Condition = new InArgument<bool>(new VisualBasicValue<bool>(_rm.GetString("rv4"))),
                  Then = new Sequence() {
                    Activities = {
                      new Assign() {
                        // The old directory has to be captured before the next assignment. If the
                        // two steps were swapped, the value saved would be the new directory and
                        // the restore would have no effect.
                        To = new OutArgument<string>(new VariableReference<string>() { Variable = currentDirectory, DisplayName = @"VariableReference<String>" }),
                        Value = new InArgument<string>(new VisualBasicValue<string>(@"System.Environment.CurrentDirectory")),
                        DisplayName = @"Assign"
                      },
                      new Assign() {
                        To = new OutArgument<string>(new VisualBasicReference<string>(@"System.Environment.CurrentDirectory") { DisplayName = @"VisualBasicReference<String>" }),
                        Value = new InArgument<string>(new VisualBasicValue<string>(_rm.GetString("rv13"))),
                        DisplayName = @"Assign"
                      }
                    },
                    DisplayName = @"Sequence"
                  },
                  DisplayName = @"If"
                },
                (Sequence)Init(new Sequence() {
                  Activities = {
                    (BrowserScope)Init(new BrowserScope() {
                      Selector = new InArgument<string>(new Literal<string>() { Value = @"<html app='Firefox.exe' url='*elvotix.example*' />", DisplayName = @"Literal<String>" }),
                      BrowserType = new InArgument<BrowserType>(new Literal<BrowserType>() { Value = BrowserType.Firefox, DisplayName = @"Literal<BrowserType>" }),
                      Body = browserBody,
                      InformativeScreenshot = @"5b3e58487a84d0ca4b29a791be733bc6",
                      DisplayName = @"Attach Browser 'Elvotix'"
                    }, "BrowserScope_1")
                  },
                  DisplayName = @"SaveCandidateInfo"
                }, "Sequence_1")
              },
              DisplayName = @"Sequence"
              },
              Catches = { new Catch<Exception>() {
              // Restores the directory before Rethrow, so the caller receives the original
              // exception but the working directory is back to its earlier value.
              Action = new ActivityAction<Exception>() {
              Handler = new Sequence() {
              Activities = {
                new If() {
                  // Uses the same guard as the switch, so the catch does not restore when no
                  // switch took place.
                  Condition = new InArgument<bool>(new VisualBasicValue<bool>(_rm.GetString("rv4"))),
                  Then = new Sequence() {
                    Activities = {
                      new Assign() {
                        // Reads the saved value by the Name of the variable declared in
                        // GetImplementation, not through a VariableReference.
                        To = new OutArgument<string>(new VisualBasicReference<string>(@"System.Environment.CurrentDirectory") { DisplayName = @"VisualBasicReference<String>" }),
                        Value = new InArgument<string>(new VisualBasicValue<string>(@"____currentDirectory____")),
                        DisplayName = @"Assign"
                      }
                    },
                    DisplayName = @"Sequence"
                  },
                  DisplayName = @"If"
                },
                new Rethrow() { DisplayName = @"Rethrow" }
              },
              DisplayName = @"Sequence"
              },
              DisplayName = @"ActivityAction`1"
              }
              }
              },
              Finally = new If() {
                Condition = new InArgument<bool>(new VisualBasicValue<bool>(_rm.GetString("rv4"))),
                Then = new Sequence() {
                  Activities = {
                    new Assign() {
                      // Also runs on the success path, and is the only restore that happens there.
                      To = new OutArgument<string>(new VisualBasicReference<string>(@"System.Environment.CurrentDirectory") { DisplayName = @"VisualBasicReference<String>" }),
                      Value = new InArgument<string>(new VisualBasicValue<string>(@"____currentDirectory____")),
                      DisplayName = @"Assign"
                    }
                  },
                  DisplayName = @"Sequence"
                },
                DisplayName = @"If"
              },
              DisplayName = @"TryCatch"
              }
              },
              DisplayName = @"Sequence"
            };
        }

        /// <summary>
        /// Filled by InitFromConstructor and then used as the seed for every IdRefDictionary built
        /// in GetImplementation.
        /// </summary>
        internal Dictionary<object, string> ConstructorIdRefDictionary { get; set; }

        /// <summary>
        /// Records a node and its id in the constructor-time dictionary, and returns the node so
        /// that the call can be used inline. Dictionary.Add throws when the same node object is
        /// added a second time.
        /// </summary>
        private object InitFromConstructor(object node, string idRef)
        {
            ConstructorIdRefDictionary.Add(node, idRef);
            return node;
        }

        /// <summary>
        /// Is null until GetImplementation runs, and is replaced on every build. It maps each node
        /// registered through Init to its id string, for example "Click_1".
        /// </summary>
        internal Dictionary<object, string> IdRefDictionary { get; set; }

        /// <summary>
        /// Returns its argument, so a node can be registered inside an object initializer and cast
        /// straight back, as in (Click)Init(new Click() {...}, "Click_1"). Because the nodes are
        /// the keys, the id strings themselves could repeat, but registering the same node twice
        /// would throw.
        /// </summary>
        private object Init(object node, string idRef)
        {
            IdRefDictionary.Add(node, idRef);
            return node;
        }
    }
}
