/*
 * Attaches to a browser window matched by url, runs an injected script, navigates, sets a page
 * size, waits out a loading indicator and extracts an event table into out_LogsDT. The table's
 * first column is then rebuilt as DateTime under the same name and position, and rows whose text
 * fails to parse are deleted. The constructor only prepares resources, expression settings and a
 * precompiled expression root. The runtime builds the tree later through GetImplementation, where
 * Init records ids for nodes. A working-directory change at the start of the try block is undone
 * in catch and finally under one shared condition.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Activities;
using System.ComponentModel;
using System.Resources;
using System.Globalization;
using UiPath.Core;
using UiPath.Core.Activities;

namespace QuabeDex
{
  /// <summary>
  /// Derives from Activity rather than CodeActivity, so it has no Execute method of its own: its
  /// behavior is whatever tree the Implementation delegate returns. The attributes only affect how
  /// designers and property grids list the type, and nothing at run time reads them. A run needs a
  /// matching browser window already open, because the scope attaches to an existing window instead
  /// of starting one. Each instance owns its resource manager and id dictionaries, so two instances
  /// never share registration state.
  /// </summary>
  [Browsable(true)]
  [Category("ElvoTix")]
  [DisplayName("ExtractCandidateLog")]
  [Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
  public class ExtractCandidateLog : System.Activities.Activity
  {
    /// <summary>
    /// Input argument holding the candidate id as text. The constructor stores a literal in it, but
    /// the property is assigned again whenever a caller sets it after construction, and that
    /// assignment replaces the literal entirely rather than merging with it. None of the expression
    /// texts written out in this file names in_CandidateId, so any use of the id has to come from
    /// the expression texts read from resources.
    /// </summary>
    [Category("Input")]
    public InArgument<String> in_CandidateId { get; set; }

    /// <summary>
    /// Output table that the run fills and then reshapes in place. ExtractData writes it through a
    /// reference. A DateTime column DateTemp is then appended, rows that fail to parse are removed,
    /// column 0 is dropped, and DateTemp takes the old first column's name and moves to ordinal 0.
    /// For example, extracted columns When and Event with rows "05.03.24-14:30" and "n/a" end as
    /// one row whose When holds a DateTime for 14:30, followed by Event. All other columns keep
    /// their text values and their relative order.
    /// </summary>
    [Category("Output")]
    public OutArgument<System.Data.DataTable> out_LogsDT { get; set; }

    /// <summary>
    /// Supplies the named strings rv4, rv13, rv30 and the others that GetImplementation turns into
    /// conditions, selectors, script text and expression texts. GetString with only a name looks
    /// the entry up for the current UI culture and falls back to the neutral resources, and it
    /// returns null for a name that has no entry. The lookups happen each time GetImplementation
    /// builds the tree, not in the constructor, so the strings used are those of the culture in
    /// force at build time.
    /// </summary>
    ResourceManager _rm;
    /// <summary>
    /// Configures the instance without building any activities, because the tree comes later from
    /// GetImplementation. The namespace list, assembly references and compiled expression root are
    /// stored against this instance through static setter calls rather than fields, and they
    /// describe how the expressions inside the implementation are resolved. Each construction
    /// creates a new ResourceManager and a new empty constructor dictionary, so instances share no
    /// mutable state through these members. The literal given to in_CandidateId is only the
    /// property's starting value.
    /// </summary>
    public ExtractCandidateLog()
    {
      // Resource names passed to GetString below are looked up in the assembly's manifest resource
      // named after this class. Renaming the class or namespace breaks every lookup.
      _rm = new System.Resources.ResourceManager("QuabeDex.ExtractCandidateLog", typeof(ExtractCandidateLog).Assembly);
      // This must exist before GetImplementation runs, because that method copies it into
      // IdRefDictionary.
      this.ConstructorIdRefDictionary = new System.Collections.Generic.Dictionary<object, string>();
      // The default candidate id applies only when the caller binds nothing to in_CandidateId.
      in_CandidateId = new InArgument<string> { Expression = new System.Activities.Expressions.Literal<string> { Value = "1190864", Result = null, DisplayName = "Literal<String>" } , EvaluationOrder = -1};
      // Visual Basic expressions in the tree are resolved against these imports. Removing one can
      // make an expression that uses an unqualified type name fail to compile.
      System.Activities.Expressions.TextExpression.SetNamespacesForImplementation((object)this, new string[]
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
          "UiPath.UIAutomationNext.Enums",
          "System.ComponentModel",
          "System.Runtime.Serialization",
          "System.Xml.Serialization",
          "UiPath.DataTableUtilities",
          "System.Reflection",
          "System.Runtime.InteropServices",
          "System.Activities.DynamicUpdate",
          "System.Globalization",
          "UiPath.Excel",
          "UiPath.Excel.Activities"
      });
      // These are the assemblies the Visual Basic expressions may reference. A type used in an
      // expression must come from one of them.
      System.Activities.Expressions.TextExpression.SetReferencesForImplementation((object)this, new System.Activities.Expressions.AssemblyReference[]
      {
          new System.Activities.Expressions.AssemblyReference
          {
            // Each reference gives only a simple assembly name, with no version, culture or public
            // key token, so matching is by name alone. The list works together with the namespace
            // imports above. An import helps only when a listed assembly defines that namespace:
            // System.Data backs the System.Data import used by the DataTable expressions, and
            // System.Core backs System.Linq. If an entry is removed while an expression still uses
            // a type from it, that type is left unresolved for expressions compiled from these
            // settings.
            AssemblyName = new System.Reflection.AssemblyName("System.Activities")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("Microsoft.VisualBasic")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("mscorlib")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("System.Data")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("System.Data.DataSetExtensions")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("System")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("System.Drawing")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("System.Core")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("System.Xml")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("System.Xml.Linq")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("PresentationFramework")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("WindowsBase")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("PresentationCore")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("System.Xaml")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("UiPath.UiAutomation.Activities")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationNext")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("System.Runtime.Serialization")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("System.Memory")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("UiPath.Excel.Activities.Design")
          },
          new System.Activities.Expressions.AssemblyReference
          {
            AssemblyName = new System.Reflection.AssemblyName("UiPath.Excel.Activities")
          }
      });
      // The activity tree is built lazily by the runtime through this delegate, not here in the
      // constructor.
      this.Implementation = new Func<Activity>(this.GetImplementation);
      // Expressions are run through the precompiled root rather than compiled at run time.
      // Changing any ExpressionText then requires that root to match.
      System.Activities.Expressions.CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation((object)this, (System.Activities.XamlIntegration.ICompiledExpressionRoot)new Namespace_39b4.ExtractCandidateLog_Expressions((System.Activities.Activity)this));
    }

    /// <summary>
    /// Builds the whole workflow. A try block changes the working directory when the rv4 condition
    /// holds, then attaches to the browser, extracts the event table and rebuilds its first column
    /// as DateTime. The catch and finally blocks restore the directory under that same condition.
    /// </summary>
    private System.Activities.Activity GetImplementation()
    {
      // The dictionary is rebuilt on every call from the constructor's entries. Init would
      // otherwise throw on duplicate keys if the tree were built twice.
      this.IdRefDictionary = new System.Collections.Generic.Dictionary<object, string>((System.Collections.Generic.IDictionary<object, string>)this.ConstructorIdRefDictionary);
      // This holds the working directory from before the try block so it can be put back
      // afterwards.
      Variable<string> currentDirectory = new Variable<string>() {
        Name = "____currentDirectory____",
        Modifiers = VariableModifiers.None
      };
      // Returns a fresh activity tree on every call. Its root Sequence has the TryCatch as its
      // only child and exists so that the saved-directory variable can be declared above the try,
      // catch and finally parts at once. Nodes created directly here, including this root, the
      // TryCatch and the directory If blocks, are never passed to Init, so they never appear in
      // IdRefDictionary. Ids go only to nodes wrapped in Init calls, starting at the scraping
      // Sequence.
      return (System.Activities.Activity)new System.Activities.Statements.Sequence()
      {
        // currentDirectory is declared here because a variable is visible only to the activity
        // that declares it and to that activity's descendants. Declared inside the try Sequence,
        // it would be out of scope for the catch handler and the finally block. The catch and
        // finally blocks read it by its Name text "____currentDirectory____" in a Visual Basic
        // expression, while the try block uses the Variable object itself. Renaming the Name
        // without changing those two expression texts therefore breaks the restore but leaves the
        // save working.
        Variables = {
          currentDirectory
        },
        Activities = {
          (Activity) new System.Activities.Statements.TryCatch() {
            // On failure the directory is restored and the exception is rethrown, so callers still
            // see the original error.
            Catches = {
              (System.Activities.Statements.Catch) new System.Activities.Statements.Catch<Exception>() {
                // Catch<Exception> matches every exception, since all exception types derive from
                // Exception. The ActivityAction sets no Argument, so the handler has no named
                // access to the caught exception and does not inspect it. Rethrow is valid only
                // inside a Catch handler, so it has to stay in this handler next to the restore
                // rather than move into the finally block.
                Action = new System.Activities.ActivityAction<Exception>() {
                  Handler = (Activity) new System.Activities.Statements.Sequence() {
                    // The two steps run in order: the directory is restored first, and then
                    // Rethrow ends the handler. If Rethrow came first, the handler would end
                    // before the restore, and only the finally block would put the directory back.
                    // After Rethrow the exception continues past this TryCatch to whatever invoked
                    // the activity.
                    Activities = {
                      (Activity) new System.Activities.Statements.If() {
                        // The condition uses the same rv4 text as the try and finally blocks, so
                        // restoring happens exactly when the change happened.
                        Condition = new InArgument<bool>((System.Activities.Activity<bool>) new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4"))),
                        Then = (Activity) new System.Activities.Statements.Sequence() {
                          // This Then block runs only when the rv4 expression evaluates true again
                          // here. When it is false, the try block saved nothing and
                          // currentDirectory still holds its default null. Skipping the assign
                          // then avoids writing null into Environment.CurrentDirectory, whose
                          // setter rejects null with ArgumentNullException.
                          Activities = {
                            (Activity) new System.Activities.Statements.Assign() {
                              // The target is a VisualBasicReference, so Assign writes into the
                              // static property itself instead of a workflow variable. The value
                              // expression names the variable only by its Name text, which Visual
                              // Basic resolves against the variables in scope at this point.
                              To = new OutArgument<string>((System.Activities.Activity<System.Activities.Location<string>>) new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {
                                // Environment.CurrentDirectory is process-wide, so leaving it
                                // changed would affect any later step in the same process.
                                ExpressionText = "System.Environment.CurrentDirectory",
                                Result = (OutArgument<System.Activities.Location<string>>) null,
                                DisplayName = "VisualBasicReference<String>"
                              }),
                              Value = new InArgument<string>((System.Activities.Activity<string>) new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("____currentDirectory____")),
                              DisplayName = "Assign"
                            }
                          },
                          DisplayName = "Sequence"
                        },
                        Else = (Activity) null,
                        DisplayName = "If"
                      },
                      (Activity) new System.Activities.Statements.Rethrow() { DisplayName = "Rethrow" }
                    },
                    DisplayName = "Sequence"
                  },
                  DisplayName = "ActivityAction`1"
                }
              }
            },
            DisplayName = "TryCatch",
            Try = (Activity) new System.Activities.Statements.Sequence() {
              // The try body has two steps. The optional directory switch finishes before the
              // scraping Sequence starts, and nothing inside the try body switches it back. Every
              // step of the scrape, from attaching the browser to reordering the columns,
              // therefore runs with the new directory in force. Any failure in either step,
              // including one raised by the switch itself, lands in the catch block.
              Activities = {
                (Activity) new System.Activities.Statements.If() {
                  // The current directory is saved before being changed. Swapping the two assigns
                  // would save the new value and lose the old one.
                  Condition = new InArgument<bool>((System.Activities.Activity<bool>) new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4"))),
                  Then = (Activity) new System.Activities.Statements.Sequence() {
                    // The save and the switch happen in that order within one Then sequence. If
                    // the second assign fails, for example because the rv13 value names a
                    // directory that does not exist and the setter throws, the first has already
                    // stored the old directory, so the catch and finally blocks write back the
                    // unchanged value. Both assigns touch a process-wide property, so other code
                    // running in the same process sees the switched directory for as long as this
                    // try block runs.
                    Activities = {
                      (Activity) new System.Activities.Statements.Assign() {
                        // VariableReference binds to the Variable object directly rather than
                        // parsing a name, so this save keeps working if the variable's Name
                        // changes, unlike the name-based reads in catch and finally. It yields a
                        // location, which the To side of Assign needs in order to write into the
                        // variable.
                        To = new OutArgument<string>((System.Activities.Activity<System.Activities.Location<string>>) new System.Activities.Expressions.VariableReference<string>() {
                          // This is the same Variable instance that the root Sequence declares.
                          // Referencing it here is valid because the try body is a descendant of
                          // that Sequence. Each call to GetImplementation creates a new instance,
                          // so separate tree builds never share the saved directory through it.
                          Variable = (Variable) currentDirectory,
                          Result = (OutArgument<System.Activities.Location<string>>) null,
                          DisplayName = "VariableReference<String>"
                        }),
                        Value = new InArgument<string>((System.Activities.Activity<string>) new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("System.Environment.CurrentDirectory")),
                        DisplayName = "Assign"
                      },
                      (Activity) new System.Activities.Statements.Assign() {
                        // This is the switch itself. The Environment.CurrentDirectory setter
                        // throws when given null, an empty string or a path that does not exist,
                        // and any such exception goes to the catch block with the old directory
                        // already saved. A relative path in the new value resolves against the
                        // directory in force just before the switch.
                        To = new OutArgument<string>((System.Activities.Activity<System.Activities.Location<string>>) new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {
                          // The fully qualified name keeps this text independent of the System
                          // import in the namespace list. The same text appears in the catch and
                          // finally blocks, so all three assignments write the same property. If
                          // one of them named a different member, the directory switched here
                          // would not be the one put back.
                          ExpressionText = "System.Environment.CurrentDirectory",
                          Result = (OutArgument<System.Activities.Location<string>>) null,
                          DisplayName = "VisualBasicReference<String>"
                        }),
                        Value = new InArgument<string>((System.Activities.Activity<string>) new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(_rm.GetString("rv13"))),
                        DisplayName = "Assign"
                      }
                    },
                    DisplayName = "Sequence"
                  },
                  Else = (Activity) null,
                  DisplayName = "If"
                },
                (System.Activities.Statements.Sequence) this.Init(new System.Activities.Statements.Sequence() {
                  Activities = {
                    (UiPath.Core.Activities.BrowserScope) this.Init(new UiPath.Core.Activities.BrowserScope() {
                      Body = new ActivityAction<object>() {
                        Argument = (DelegateInArgument<object>) new DelegateInArgument<object> {
                          // This is the browser handle that child activities attach to implicitly.
                          Name = "ContextTarget"
                        },
                        Handler = (Activity) this.Init(new System.Activities.Statements.Sequence() {
                          Variables = {
                            new Variable<string>() {
                              // Origin receives the script's output. The steps that follow never
                              // read it.
                              Name = "Origin",
                              Modifiers = VariableModifiers.None
                            },
                            new Variable<bool>() {
                              Name = "LoadingData",
                              Modifiers = VariableModifiers.None
                            },
                            new Variable<string>() {
                              Name = "ColName",
                              Modifiers = VariableModifiers.None
                            },
                            new Variable<List<System.Data.DataRow>>() {
                              Name = "RowsToDelete",
                              Modifiers = VariableModifiers.None
                            },
                            new Variable<int>() {
                              Name = "RowIndex",
                              Modifiers = VariableModifiers.None
                            }
                          },
                          Activities = {
                            (UiPath.Core.Activities.InjectJsScript) this.Init(new UiPath.Core.Activities.InjectJsScript() {
                              Target = new UiPath.Core.Activities.Target() {
                                TimeoutMS = new InArgument<int>(),
                                WaitForReady = new InArgument<WaitForReady>(),
                                Id = new Guid("e0e631ab-6a0e-45b1-9205-165bb339ce55")
                              },
                              ScriptCode = new System.Activities.InArgument<string>((System.Activities.Activity<string>) new System.Activities.Expressions.Literal<string>() {
                                // The injected script runs against the attached page before
                                // navigation.
                                Value = _rm.GetString("rv30"),
                                Result = (OutArgument<string>) null,
                                DisplayName = "Literal<String>"
                              }),
                              ScriptOutput = new OutArgument<string>((System.Activities.Activity<System.Activities.Location<string>>) new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {
                                // ScriptOutput is bound by the name Origin, which Visual Basic
                                // resolves against the variables of the enclosing Sequence. That
                                // Sequence must keep declaring a string variable with this name,
                                // or the expression fails to resolve. InputParameter is left null,
                                // so the workflow passes the script no input value.
                                ExpressionText = "Origin",
                                Result = (OutArgument<System.Activities.Location<string>>) null,
                                DisplayName = "VisualBasicReference<String>"
                              }),
                              InputParameter = (InArgument<string>) null,
                              ContinueOnError = (InArgument<bool>) null,
                              DisplayName = "Inject Js Script"
                            }, "InjectJsScript_1"),
                            (UiPath.Core.Activities.NavigateTo) this.Init(new UiPath.Core.Activities.NavigateTo() {
                              Browser = (InArgument<Browser>) null,
                              Url = new InArgument<string>((System.Activities.Activity<string>) new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(_rm.GetString("rv33"))),
                              ContinueOnError = (InArgument<bool>) null,
                              DisplayName = "Navigate To"
                            }, "NavigateTo_1"),
                            (UiPath.Core.Activities.SetValue) this.Init(new UiPath.Core.Activities.SetValue() {
                              Target = new UiPath.Core.Activities.Target() {
                                Selector = new System.Activities.InArgument<string>((System.Activities.Activity<string>) new System.Activities.Expressions.Literal<string>() {
                                  // Setting the page size to 250 is meant to bring the log onto
                                  // fewer pages before extraction. The click that follows applies
                                  // it.
                                  Value = _rm.GetString("rv37"),
                                  Result = (OutArgument<string>) null,
                                  DisplayName = "Literal<String>"
                                }),
                                TimeoutMS = new InArgument<int>(),
                                WaitForReady = new InArgument<WaitForReady>(),
                                InformativeScreenshot = "1886768d45c48f4b36349504f02fbba7",
                                Id = new Guid("1a08f9b7-52f8-49b0-bfd3-ce3560ec6537")
                              },
                              Text = new InArgument<string>() {
                                Expression = new System.Activities.Expressions.Literal<string>() {
                                  Value = "250",
                                  Result = (OutArgument<string>) null,
                                  DisplayName = "Literal<String>"
                                },
                                EvaluationOrder = -1
                              },
                              DelayBefore = (InArgument<int>) null,
                              DelayAfter = (InArgument<int>) null,
                              ContinueOnError = (InArgument<bool>) null,
                              AlterIfDisabled = (InArgument<bool>) null,
                              DisplayName = "Set Text 'INPUT  pageSizeInput'"
                            }, "SetValue_1"),
                            (UiPath.Core.Activities.Click) this.Init(new UiPath.Core.Activities.Click() {
                              Target = new UiPath.Core.Activities.Target() {
                                Selector = new System.Activities.InArgument<string>() {
                                  Expression = new System.Activities.Expressions.Literal<string>() {
                                    Value = _rm.GetString("rv46"),
                                    Result = (OutArgument<string>) null,
                                    DisplayName = "Literal<String>"
                                  },
                                  EvaluationOrder = -1
                                },
                                TimeoutMS = new InArgument<int>(),
                                WaitForReady = new InArgument<WaitForReady>(),
                                InformativeScreenshot = "b5629f5e5e519cbd6ea49c5e4062e922",
                                Id = new Guid("807efe0e-2ad8-4908-9108-8a863711f18d")
                              },
                              KeyModifiers = new InArgument<KeyModifiers>() {
                                Expression = new System.Activities.Expressions.Literal<KeyModifiers>() {
                                  Value = KeyModifiers.None,
                                  Result = (OutArgument<KeyModifiers>) null,
                                  DisplayName = "Literal<KeyModifiers>"
                                },
                                EvaluationOrder = -1
                              },
                              CursorPosition = new CursorPosition() {
                                OffsetX = new InArgument<int>(),
                                OffsetY = new InArgument<int>(),
                                Position = Position.Center
                              },
                              SimulateClick = new InArgument<bool>() {
                                Expression = new System.Activities.Expressions.Literal<bool>() {
                                  Value = true,
                                  Result = (OutArgument<bool>) null,
                                  DisplayName = "Literal<Boolean>"
                                },
                                EvaluationOrder = -1
                              },
                              SendWindowMessages = (InArgument<bool>) null,
                              CursorMotionType = (InArgument<UiPath.UIAutomationNext.Enums.CursorMotionType>) null,
                              ClickType = new InArgument<ClickType>() {
                                Expression = new System.Activities.Expressions.Literal<ClickType>() {
                                  Value = ClickType.CLICK_SINGLE,
                                  Result = (OutArgument<ClickType>) null,
                                  DisplayName = "Literal<ClickType>"
                                },
                                EvaluationOrder = -1
                              },
                              MouseButton = new InArgument<MouseButton>() {
                                Expression = new System.Activities.Expressions.Literal<MouseButton>() {
                                  Value = MouseButton.BTN_LEFT,
                                  Result = (OutArgument<MouseButton>) null,
                                  DisplayName = "Literal<MouseButton>"
                                },
                                EvaluationOrder = -1
                              },
                              DelayMS = (InArgument<int>) null,
                              DelayBefore = (InArgument<int>) null,
                              ContinueOnError = (InArgument<bool>) null,
                              AlterIfDisabled = (InArgument<bool>) null,
                              DisplayName = "Click 'SPAN'"
                            }, "Click_1"),
                            (UiPath.Core.Activities.InterruptibleDoWhile) this.Init(new UiPath.Core.Activities.InterruptibleDoWhile() {
                              Condition = (System.Activities.Activity<bool>) new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>() {
                                // The loop repeats while the loading indicator is still found. Its
                                // body always runs at least once.
                                ExpressionText = "LoadingData",
                                Result = (OutArgument<bool>) null,
                                DisplayName = "VisualBasicValue<Boolean>"
                              },
                              Body = (Activity) this.Init(new System.Activities.Statements.Sequence() {
                                Activities = {
                                  (UiPath.Core.Activities.UiElementExists) this.Init(new UiPath.Core.Activities.UiElementExists() {
                                    Target = new UiPath.Core.Activities.Target() {
                                      Selector = new System.Activities.InArgument<string>((System.Activities.Activity<string>) new System.Activities.Expressions.Literal<string>() {
                                        // The 1000 ms timeout bounds each check. Together with the
                                        // 500 ms delay, each pass takes about 1.5 s at most while
                                        // loading continues. There is no overall cap, so an
                                        // indicator that never disappears keeps the loop running.
                                        Value = _rm.GetString("rv52"),
                                        Result = (OutArgument<string>) null,
                                        DisplayName = "Literal<String>"
                                      }),
                                      TimeoutMS = new InArgument<int>() {
                                        Expression = new System.Activities.Expressions.Literal<int>() {
                                          Value = 1000,
                                          Result = (OutArgument<int>) null,
                                          DisplayName = "Literal<Int32>"
                                        },
                                        EvaluationOrder = -1
                                      },
                                      WaitForReady = new InArgument<WaitForReady>(),
                                      InformativeScreenshot = "a47cae0152feaf01d612b32a74ac19a4",
                                      Id = new Guid("e16434fc-7d78-450e-adb0-2b462dc7461c")
                                    },
                                    Exists = new OutArgument<bool>() {
                                      Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<bool>() {
                                        ExpressionText = "LoadingData",
                                        Result = (OutArgument<System.Activities.Location<bool>>) null,
                                        DisplayName = "VisualBasicReference<Boolean>"
                                      },
                                      EvaluationOrder = -1
                                    },
                                    ContinueOnError = (InArgument<bool>) null,
                                    Result = (OutArgument<bool>) null,
                                    DisplayName = "Element Exists 'SPAN'"
                                  }, "UiElementExists_1"),
                                  (System.Activities.Statements.Delay) this.Init(new System.Activities.Statements.Delay() {
                                    Duration = new InArgument<TimeSpan>() {
                                      Expression = new System.Activities.Expressions.Literal<TimeSpan>() {
                                        Value = (TimeSpan) System.ComponentModel.TypeDescriptor.GetConverter(typeof (TimeSpan)).ConvertFrom((object) "00:00:00.5000000"),
                                        Result = (OutArgument<TimeSpan>) null,
                                        DisplayName = "Literal<TimeSpan>"
                                      },
                                      EvaluationOrder = -1
                                    },
                                    DisplayName = "Delay"
                                  }, "Delay_2")
                                },
                                DisplayName = "Body"
                              }, "Sequence_3"),
                              DisplayName = "Do While"
                            }, "InterruptibleDoWhile_1"),
                            (UiPath.Core.Activities.ExtractData) this.Init(new UiPath.Core.Activities.ExtractData() {
                              Target = new UiPath.Core.Activities.Target() {
                                Selector = new System.Activities.InArgument<string>((System.Activities.Activity<string>) new System.Activities.Expressions.Literal<string>() {
                                  // The table is matched by its id eventList. The 5000 ms timeout
                                  // with WaitForReady COMPLETE waits for the page to finish
                                  // loading.
                                  Value = "<webctrl id='eventList' tag='TABLE' />",
                                  Result = (OutArgument<string>) null,
                                  DisplayName = "Literal<String>"
                                }),
                                TimeoutMS = new InArgument<int>() {
                                  Expression = new System.Activities.Expressions.Literal<int>() {
                                    Value = 5000,
                                    Result = (OutArgument<int>) null,
                                    DisplayName = "Literal<Int32>"
                                  },
                                  EvaluationOrder = -1
                                },
                                WaitForReady = new InArgument<WaitForReady>() {
                                  Expression = new System.Activities.Expressions.Literal<WaitForReady>() {
                                    Value = WaitForReady.COMPLETE,
                                    Result = (OutArgument<WaitForReady>) null,
                                    DisplayName = "Literal<WaitForReady>"
                                  },
                                  EvaluationOrder = -1
                                },
                                InformativeScreenshot = "d1090801db848582ca41b59d6975fc83",
                                Id = new Guid("fd3fcde1-320d-467f-b88c-bc8f69c25da6")
                              },
                              DataTable = new InOutArgument<System.Data.DataTable>(){
                                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.Data.DataTable>() {
                                  ExpressionText = "out_LogsDT",
                                  Result = (OutArgument<System.Activities.Location<System.Data.DataTable>>) null,
                                  DisplayName = "VisualBasicReference<DataTable>"
                                }, EvaluationOrder = -1
                              },
                              ExtractMetadata = new InArgument<string>() {
                                Expression = new System.Activities.Expressions.Literal<string>() {
                                  Value = _rm.GetString("rv60"),
                                  Result = (OutArgument<string>) null,
                                  DisplayName = "Literal<String>"
                                },
                                EvaluationOrder = -1
                              },
                              MaxNumberOfResults = new InArgument<int>() {
                                Expression = new System.Activities.Expressions.Literal<int>() {
                                  Value = 0,
                                  Result = (OutArgument<int>) null,
                                  DisplayName = "Literal<Int32>"
                                },
                                EvaluationOrder = -1
                              },
                              NextLinkSelector = new InArgument<string>() {
                                Expression = new System.Activities.Expressions.Literal<string>() {
                                  Value = _rm.GetString("rv63"),
                                  Result = (OutArgument<string>) null,
                                  DisplayName = "Literal<String>"
                                },
                                EvaluationOrder = -1
                              },
                              SimulateClick = new InArgument<bool>() {
                                Expression = new System.Activities.Expressions.Literal<bool>() {
                                  Value = true,
                                  Result = (OutArgument<bool>) null,
                                  DisplayName = "Literal<Boolean>"
                                },
                                EvaluationOrder = -1
                              },
                              SendWindowMessages = (InArgument<bool>) null,
                              DelayBetweenPagesMS = (InArgument<int>) null,
                              ContinueOnError = new InArgument<bool>() {
                                Expression = new System.Activities.Expressions.Literal<bool>() {
                                  Value = true,
                                  Result = (OutArgument<bool>) null,
                                  DisplayName = "Literal<Boolean>"
                                },
                                EvaluationOrder = -1
                              },
                              DisplayName = "Extract Structured Data 'TABLE  eventList'"
                            }, "ExtractData_2"),
                            (UiPath.Core.Activities.AddDataColumn<DateTime>) this.Init(new UiPath.Core.Activities.AddDataColumn<DateTime>() {
                              DataTable = new InArgument<System.Data.DataTable>((System.Activities.Activity<System.Data.DataTable>) new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Data.DataTable>("out_LogsDT")),
                              Column = (System.Activities.InArgument<System.Data.DataColumn>) null,
                              ColumnName = new InArgument<string>() {
                                Expression = new System.Activities.Expressions.Literal<string>() {
                                  Value = "DateTemp",
                                  Result = (OutArgument<string>) null,
                                  DisplayName = "Literal<String>"
                                },
                                EvaluationOrder = -1
                              },
                              AutoIncrement = (InArgument<bool>) null,
                              Unique = (InArgument<bool>) null,
                              DefaultValue = (InArgument<DateTime>) null,
                              AllowDBNull = (InArgument<bool>) null,
                              MaxLength = (InArgument<int>) null,
                              DisplayName = "Add Data Column"
                            }, "AddDataColumn`1_2"),
                            (System.Activities.Statements.Assign) this.Init(new System.Activities.Statements.Assign() {
                              To = new OutArgument<string>() {
                                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {
                                  ExpressionText = "ColName",
                                  Result = (OutArgument<System.Activities.Location<string>>) null,
                                  DisplayName = "VisualBasicReference<String>"
                                }, EvaluationOrder = -1
                              },
                              Value = new InArgument<string>((System.Activities.Activity<string>) new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("out_LogsDT.Columns(0).ColumnName")),
                              DisplayName = "Assign"
                            }, "Assign_3"),
                            (System.Activities.Statements.Assign) this.Init(new System.Activities.Statements.Assign() {
                              To = new OutArgument<List<System.Data.DataRow>>() {
                                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<List<System.Data.DataRow>>() {
                                  ExpressionText = "RowsToDelete",
                                  Result = (OutArgument<System.Activities.Location<List<System.Data.DataRow>>>) null,
                                  DisplayName = "VisualBasicReference<List<DataRow>>"
                                }, EvaluationOrder = -1
                              },
                              Value = new InArgument<List<System.Data.DataRow>>((System.Activities.Activity<List<System.Data.DataRow>>) new Microsoft.VisualBasic.Activities.VisualBasicValue<List<System.Data.DataRow>>("new List(of DataRow)")),
                              DisplayName = "Assign"
                            }, "Assign_6"),
                            (UiPath.Core.Activities.ForEachRow) this.Init(new UiPath.Core.Activities.ForEachRow() {
                              DataTable = new InArgument<System.Data.DataTable>((System.Activities.Activity<System.Data.DataTable>) new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Data.DataTable>("out_LogsDT")),
                              ColumnSelectionType = UiPath.DataTableUtilities.DataColumnSelectionType.All,
                              ColumnNames = (string) null,
                              ColumnCount = 9,
                              Body = new ActivityAction<System.Data.DataRow>() {
                                Argument = (DelegateInArgument<System.Data.DataRow>) new DelegateInArgument<System.Data.DataRow> {
                                  // CurrentRow is the row whose first-column text is parsed in
                                  // each pass.
                                  Name = "CurrentRow"
                                },
                                Handler = (Activity) this.Init(new System.Activities.Statements.Sequence() {
                                  Variables = {
                                    new Variable<DateTime>() {
                                      // RowDateTime and DateParsed are scoped to one row, so a
                                      // failed parse never reuses the previous row's date.
                                      Name = "RowDateTime",
                                      Modifiers = VariableModifiers.None
                                    },
                                    new Variable<bool>() {
                                      Name = "DateParsed",
                                      Modifiers = VariableModifiers.None
                                    }
                                  },
                                  Activities = {
                                    (Activity) this.Init(new System.Activities.Statements.InvokeMethod() {
                                      Parameters = {
                                        (Argument) new InArgument<string>() {
                                          // The first column is read by name in ColName, captured
                                          // before DateTemp is added at the end of the table.
                                          Expression = new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("CurrentRow(ColName).ToString"),
                                          EvaluationOrder = -1
                                        },
                                        (Argument) new InArgument<string>() {
                                          // The text must match exactly: two-digit day, month and
                                          // year separated by dots, then a hyphen, then a 24-hour
                                          // hour and minute. For example, "05.03.24-14:30" becomes
                                          // 14:30 on the 5th day of the 3rd month. A two-digit
                                          // year is expanded by the culture's calendar rule, and
                                          // any other layout, including surrounding spaces, fails.
                                          Expression = new System.Activities.Expressions.Literal<string>() {
                                            Value = "dd.MM.yy-HH:mm",
                                            Result = (OutArgument<string>) null,
                                            DisplayName = "Literal<String>"
                                          },
                                          EvaluationOrder = -1
                                        },
                                        (Argument) new InArgument<IFormatProvider>((System.Activities.Activity<IFormatProvider>) new Microsoft.VisualBasic.Activities.VisualBasicValue<IFormatProvider>("Nothing")),
                                        (Argument) new InArgument<DateTimeStyles>((System.Activities.Activity<DateTimeStyles>) new Microsoft.VisualBasic.Activities.VisualBasicValue<DateTimeStyles>("DateTimeStyles.None")),
                                        (Argument) new OutArgument<DateTime>() {
                                          // A passing null as the provider makes TryParseExact use
                                          // the current culture. The parsed value lands in
                                          // RowDateTime only when DateParsed is true.
                                          Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<DateTime>() {
                                            ExpressionText = "RowDateTime",
                                            Result = (OutArgument<System.Activities.Location<DateTime>>) null,
                                            DisplayName = "VisualBasicReference<DateTime>"
                                          }, EvaluationOrder = -1
                                        }
                                      },
                                      MethodName = "TryParseExact",
                                      Result = new OutArgument<bool>() {
                                        Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<bool>() {
                                          ExpressionText = "DateParsed",
                                          Result = (OutArgument<System.Activities.Location<bool>>) null,
                                          DisplayName = "VisualBasicReference<Boolean>"
                                        }, EvaluationOrder = -1
                                      },
                                      TargetObject = (InArgument<object>) null,
                                      TargetType = typeof (DateTime),
                                      RunAsynchronously = false,
                                      DisplayName = "Invoke Method"
                                    }, "InvokeMethod_2"),
                                    (Activity) this.Init(new System.Activities.Statements.If() {
                                      Condition = new InArgument<bool>((System.Activities.Activity<bool>) new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>("DateParsed")),
                                      Then = (Activity) this.Init(new System.Activities.Statements.Sequence() {
                                        Activities = {
                                          (System.Activities.Statements.WriteLine) this.Init(new System.Activities.Statements.WriteLine() {
                                            TextWriter = (System.Activities.InArgument<System.IO.TextWriter>) null,
                                            Text = new InArgument<string>((System.Activities.Activity<string>) new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("RowDateTime.ToString(\"yyyy-MM-dd HH:mm\")")),
                                            DisplayName = "Write Line"
                                          }, "WriteLine_1"),
                                          (System.Activities.Statements.Assign) this.Init(new System.Activities.Statements.Assign() {
                                            To = new OutArgument<object>() {
                                              Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<object>() {
                                                ExpressionText = "CurrentRow(\"DateTemp\")",
                                                Result = (OutArgument<System.Activities.Location<object>>) null,
                                                DisplayName = "VisualBasicReference<Object>"
                                              }, EvaluationOrder = -1
                                            },
                                            Value = new InArgument<object>((System.Activities.Activity<object>) new Microsoft.VisualBasic.Activities.VisualBasicValue<object>("RowDateTime")),
                                            DisplayName = "Assign"
                                          }, "Assign_7")
                                        },
                                        DisplayName = "Sequence"
                                      }, "Sequence_5"),
                                      Else = (Activity) this.Init(new System.Activities.Statements.AddToCollection<System.Data.DataRow>() {
                                        Collection = new InArgument<ICollection<System.Data.DataRow>>((System.Activities.Activity<ICollection<System.Data.DataRow>>) new Microsoft.VisualBasic.Activities.VisualBasicValue<ICollection<System.Data.DataRow>>("RowsToDelete")),
                                        Item = new InArgument<System.Data.DataRow>((System.Activities.Activity<System.Data.DataRow>) new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Data.DataRow>("CurrentRow")),
                                        DisplayName = "Add To Collection"
                                      }, "AddToCollection`1_2"),
                                      DisplayName = "If"
                                    }, "If_1")
                                  },
                                  DisplayName = "Body"
                                }, "Sequence_4"),
                                DisplayName = "ActivityAction`1"
                              },
                              CurrentIndex = new OutArgument<int>() {
                                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<int>() {
                                  ExpressionText = "RowIndex",
                                  Result = (OutArgument<System.Activities.Location<int>>) null,
                                  DisplayName = "VisualBasicReference<Int32>"
                                },
                                EvaluationOrder = -1
                              },
                              Values = (System.Activities.InArgument<System.Collections.IEnumerable>) null,
                              DisplayName = "For Each Row in Data Table"
                            }, "ForEachRow_2"),
                            (UiPath.Core.Activities.ForEach<System.Data.DataRow>) this.Init(new UiPath.Core.Activities.ForEach<System.Data.DataRow>() {
                              Body = new ActivityAction<System.Data.DataRow>() {
                                Argument = (DelegateInArgument<System.Data.DataRow>) new DelegateInArgument<System.Data.DataRow> {
                                  // Rows are removed in a second loop after the row walk. Deleting
                                  // while ForEachRow enumerates the same table would alter the
                                  // collection under iteration.
                                  Name = "Row"
                                },
                                Handler = (Activity) this.Init(new UiPath.Core.Activities.RemoveDataRow() {
                                  DataTable = new InOutArgument<System.Data.DataTable>() {
                                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.Data.DataTable>() {
                                      ExpressionText = "out_LogsDT",
                                      Result = (OutArgument<System.Activities.Location<System.Data.DataTable>>) null,
                                      DisplayName = "VisualBasicReference<DataTable>"
                                    }, EvaluationOrder = -1
                                  },
                                  RowIndex = (InArgument<int>) null,
                                  Row = new InArgument<System.Data.DataRow>((System.Activities.Activity<System.Data.DataRow>) new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Data.DataRow>("Row")),
                                  DisplayName = "Remove Data Row"
                                }, "RemoveDataRow_1"),
                                DisplayName = "ActivityAction`1"
                              },
                              CurrentIndex = (OutArgument<int>) null,
                              Values = new InArgument<System.Collections.IEnumerable>((System.Activities.Activity<System.Collections.IEnumerable>) new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Collections.IEnumerable>("RowsToDelete")),
                              DisplayName = "For Each"
                            }, "ForEach`1_2"),
                            (UiPath.Core.Activities.RemoveDataColumn) this.Init(new UiPath.Core.Activities.RemoveDataColumn() {
                              DataTable = new InOutArgument<System.Data.DataTable>() {
                                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.Data.DataTable>() {
                                  ExpressionText = "out_LogsDT",
                                  Result = (OutArgument<System.Activities.Location<System.Data.DataTable>>) null,
                                  DisplayName = "VisualBasicReference<DataTable>"
                                }, EvaluationOrder = -1
                              },
                              ColumnIndex = new InArgument<int>() {
                                Expression = new System.Activities.Expressions.Literal<int>() {
                                  Value = 0,
                                  Result = (OutArgument<int>) null,
                                  DisplayName = "Literal<Int32>"
                                },
                                EvaluationOrder = -1
                              },
                              ColumnName = (System.Activities.InArgument<string>) null,
                              Column = (System.Activities.InArgument<System.Data.DataColumn>) null,
                              DisplayName = "Remove Data Column"
                            }, "RemoveDataColumn_1"),
                            (System.Activities.Statements.Assign) this.Init(new System.Activities.Statements.Assign() {
                              To = new OutArgument<string>() {
                                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {
                                  ExpressionText = "out_LogsDT.Columns(\"DateTemp\").ColumnName",
                                  Result = (OutArgument<System.Activities.Location<string>>) null,
                                  DisplayName = "VisualBasicReference<String>"
                                }, EvaluationOrder = -1
                              },
                              Value = new InArgument<string>((System.Activities.Activity<string>) new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("ColName")),
                              DisplayName = "Assign"
                            }, "Assign_4"),
                            (System.Activities.Statements.InvokeMethod) this.Init(new System.Activities.Statements.InvokeMethod() {
                              Parameters = {
                                (Argument) new InArgument<int>() {
                                  // The renamed DateTemp column is moved to position 0, so the
                                  // output keeps the first column's original name and place, now
                                  // typed DateTime. Column names are matched case-insensitively in
                                  // Visual Basic, so colName refers to ColName.
                                  Expression = new System.Activities.Expressions.Literal<int>() {
                                    Value = 0,
                                    Result = (OutArgument<int>) null,
                                    DisplayName = "Literal<Int32>"
                                  },
                                  EvaluationOrder = -1
                                }
                              },
                              MethodName = "SetOrdinal",
                              Result = (OutArgument) null,
                              TargetObject = new InArgument<System.Data.DataColumn>((System.Activities.Activity<System.Data.DataColumn>) new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Data.DataColumn>("out_LogsDT.Columns(colName)")),
                              TargetType = (Type) null,
                              RunAsynchronously = false,
                              DisplayName = "Invoke Method"
                            }, "InvokeMethod_1"),
                          },
                          DisplayName = "Do"
                        }, "Sequence_2"),
                        DisplayName = "ActivityAction`1"
                      },
                      InformativeScreenshot = "60a9ce7a84ab26f441d70e4200ef94b8",
                      Selector = new InArgument<string>((System.Activities.Activity<string>) new System.Activities.Expressions.Literal<string>() {
                        // Only the Firefox window whose url matches the pattern is attached. If
                        // none is open, the scope fails and the catch block restores the directory
                        // and rethrows.
                        Value = "<html app='Firefox.exe' url='*elvotix.example*' />",
                        Result = (OutArgument<string>) null,
                        DisplayName = "Literal<String>"
                      }),
                      BrowserType = new InArgument<BrowserType>() {
                        Expression = new System.Activities.Expressions.Literal<BrowserType>() {
                          Value = BrowserType.Firefox,
                          Result = (OutArgument<BrowserType>) null,
                          DisplayName = "Literal<BrowserType>"
                        },
                        EvaluationOrder = -1
                      },
                      SearchScope = (InArgument<Browser>) null,
                      Browser = (InArgument<Browser>) null,
                      TimeoutMS = (InArgument<int>) null,
                      UiBrowser = (OutArgument<Browser>) null,
                      ContinueOnError = (InArgument<bool>) null,
                      Reference = (string) null,
                      ContentHash = (string) null,
                      DisplayName = "Attach Browser 'Elvotix'"
                    }, "BrowserScope_1")
                  },
                  DisplayName = "ElvoTix_ExtractCandidateLog"
                }, "Sequence_1")
              },
              DisplayName = "Sequence"
            },
            Finally = (Activity) new System.Activities.Statements.If() {
              // This block runs on both success and failure. On failure the catch block has
              // already restored the directory, so the same assign runs twice with the same value.
              Condition = new InArgument<bool>((System.Activities.Activity<bool>) new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4"))),
              Then = (Activity) new System.Activities.Statements.Sequence() {
                // When rv4 is false this block writes nothing, so a run that never switched the
                // directory also never reads currentDirectory. If the saved directory was deleted
                // while the scrape ran, the setter throws here as well, because the path no longer
                // exists.
                Activities = {
                  (Activity) new System.Activities.Statements.Assign() {
                    // The value written is the one saved before the switch, read by the variable's
                    // Name text. The try block's save is the only writer of that variable, so
                    // every restore writes the same value.
                    To = new OutArgument<string>((System.Activities.Activity<System.Activities.Location<string>>) new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {
                      // On a successful run this is the only restore, because the catch block is
                      // skipped. It puts back the directory that was in force before the switch,
                      // so callers see the working directory unchanged after the activity
                      // completes.
                      ExpressionText = "System.Environment.CurrentDirectory",
                      Result = (OutArgument<System.Activities.Location<string>>) null,
                      DisplayName = "VisualBasicReference<String>"
                    }),
                    Value = new InArgument<string>((System.Activities.Activity<string>) new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("____currentDirectory____")),
                    DisplayName = "Assign"
                  }
                },
                DisplayName = "Sequence"
              },
              Else = (Activity) null,
              DisplayName = "If"
            }
          }
        },
        DisplayName = "Sequence"
      };
    }

    /// <summary>
    /// Maps tree nodes created in the constructor to their ids. GetImplementation copies it as the
    /// starting set.
    /// </summary>
    internal System.Collections.Generic.Dictionary<object, string> ConstructorIdRefDictionary { get; private set; }

    /// <summary>
    /// Records a constructor-built node under its id and returns the node, so it can wrap an
    /// initializer inline.
    /// </summary>
    private object InitFromConstructor(object node, string idRef)
    {
      // Dictionary.Add throws if the same node is registered twice.
      this.ConstructorIdRefDictionary.Add(node, idRef);
      // Returning the same object lets a call wrap an object initializer and be cast back to the
      // concrete type, the same way Init is used throughout GetImplementation. Nodes recorded here
      // land in ConstructorIdRefDictionary, which GetImplementation copies into every new
      // IdRefDictionary, so they keep their ids across rebuilds of the tree.
      return node;
    }

    /// <summary>
    /// Maps each node wrapped in Init during the latest tree build to its id string, such as
    /// InjectJsScript_1 or ForEachRow_2. It is null until GetImplementation first runs. Every build
    /// replaces it with a fresh copy of ConstructorIdRefDictionary, so ids from an earlier build
    /// are dropped. Keys are the node objects under the dictionary's default equality, and only the
    /// keys must be unique, not the id strings.
    /// </summary>
    internal Dictionary<object, string> IdRefDictionary { get; private set; }

    /// <summary>
    /// Records a node under its id and returns it unchanged, so calls can wrap object initializers
    /// inline. Each node and each call to GetImplementation may be registered only once, or Add
    /// throws.
    /// </summary>
    private object Init(object node, string idRef)
    {
      // C# evaluates an Init argument completely before the call, so inner nodes are registered
      // before the nodes that contain them. InjectJsScript_1, NavigateTo_1, SetValue_1 and Click_1
      // are added first. UiElementExists_1, Delay_2 and Sequence_3 come before
      // InterruptibleDoWhile_1, and Sequence_2, BrowserScope_1 and Sequence_1 come last. A null
      // node makes Add throw ArgumentNullException.
      this.IdRefDictionary.Add(node, idRef);
      return node;
    }
  }
}
