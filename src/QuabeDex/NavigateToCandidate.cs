/*
 * Builds a UiPath workflow activity in code: it optionally switches the process working directory,
 * attaches to a running Firefox window, navigates it and checks whether a page element is present.
 * The constructor sets the VB namespaces, assembly references and compiled-expression root, and
 * hands `BuildImplementation` to Workflow Foundation as the implementation delegate. Most
 * expression texts are read from embedded resources when the tree is built. The working directory
 * is restored on both the error path and the `Finally` path, using the same resource condition
 * that decided whether it was changed.
 */
using System;
using System.Activities;
using System.Activities.Expressions;
using System.Activities.Statements;
using System.Collections.Generic;
using System.Reflection;
using Microsoft.VisualBasic.Activities;

namespace QuabeDex
{

  [System.ComponentModel.Browsable(true)]
  [System.ComponentModel.Category("ElvoTix")]
  [System.ComponentModel.DisplayName("NavigateToCandidate")]
  [System.ComponentModel.Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
  public class NavigateToCandidate : Activity
  {
    /// <summary>
    /// Name of the workflow variable holding the saved directory; `RestoreCurrentDirectory` refers
    /// to it only by this text, so the two must match.
    /// </summary>
    private const string CurrentDirectoryVariable = "____currentDirectory____";
    /// <summary>
    /// Used both as a readable value and as an assignable reference, so one string both saves and
    /// overwrites the process working directory.
    /// </summary>
    private const string CurrentDirectoryExpression = "System.Environment.CurrentDirectory";

    /// <summary>
    /// Namespaces the VB expressions can use without qualification; a namespace missing here makes
    /// expressions that rely on it fail to resolve.
    /// </summary>
    private static readonly string[] ImportedNamespaces =
    {
      "System.Activities", "System.Activities.Statements", "System.Activities.Expressions", "System.Activities.Validation",
      "System.Activities.XamlIntegration", "Microsoft.VisualBasic", "Microsoft.VisualBasic.Activities", "System",
      "System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics", "System.Drawing",
      "System.IO", "System.Linq", "System.Net.Mail", "System.Xml", "System.Xml.Linq", "UiPath.Core",
      "UiPath.Core.Activities", "System.Windows.Markup", "System.Collections.ObjectModel", "System.Reflection",
      "System.Runtime.InteropServices", "UiPath.UIAutomationNext.Enums", "System.Activities.DynamicUpdate",
      "System.Runtime.Serialization"
    };

    private static readonly string[] ReferencedAssemblies =
    {
      "Microsoft.Bcl.AsyncInterfaces", "Microsoft.VisualBasic", "mscorlib", "PresentationCore", "PresentationFramework",
      "System", "System.Activities", "System.ComponentModel.Composition", "System.ComponentModel.TypeConverter",
      "System.Core", "System.Data", "System.Data.DataSetExtensions", "System.Drawing", "System.Linq", "System.Memory",
      "System.ObjectModel", "System.Runtime.Serialization", "System.ServiceModel", "System.ValueTuple", "System.Xaml",
      "System.Xml", "System.Xml.Linq", "UiPath.Excel", "UiPath.Mail", "UiPath.OCR.Activities.Design",
      "UiPath.System.Activities", "UiPath.System.Activities.Design", "UiPath.UiAutomation.Activities",
      "UiPath.UIAutomationCore", "UiPath.UIAutomationNext", "WindowsBase", "UiPath.Studio.Constants"
    };

    /// <summary>
    /// Expression texts are looked up by key from the manifest resource named here in this
    /// assembly.
    /// </summary>
    private readonly System.Resources.ResourceManager _rm = new System.Resources.ResourceManager("QuabeDex.NavigateToCandidate", typeof(NavigateToCandidate).Assembly);

    [System.ComponentModel.Category("Input")]
    public InArgument<string> in_CandidateID { get; set; }
    [System.ComponentModel.Category("Output")]
    public OutArgument<bool> out_CandidateNotExist { get; set; }

    public NavigateToCandidate()
    {
      // Default ID used when the caller binds no value.
      in_CandidateID = new InArgument<string>("1206292");

      // Namespaces and references are set on the implementation, not the public surface, so the
      // inner expressions see them.
      TextExpression.SetNamespacesForImplementation(this, ImportedNamespaces);
      var references = new List<AssemblyReference>();
      foreach (string assemblyName in ReferencedAssemblies)
      {
        references.Add(new AssemblyReference { AssemblyName = new AssemblyName(assemblyName) });
      }
      TextExpression.SetReferencesForImplementation(this, references);

      // The tree is built when Workflow Foundation asks for the implementation, so all resource
      // lookups happen then and not in the constructor.
      Implementation = BuildImplementation;
      CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_91d3.NavigateToCandidate_Expressions(this));
    }

    private Activity BuildImplementation()
    {
      var currentDirectory = new Variable<string> { Name = CurrentDirectoryVariable };
      // The condition text is read once and reused for the switch and both restore paths, so they
      // always test the same expression.
      string changeDirectoryCondition = _rm.GetString("rv4");

      // Waits up to 10000 ms, which is 10 seconds, for the element before the exists check reports
      // a result.
      var elementTarget = new UiPath.Core.Activities.Target
      {
        Selector = new InArgument<string>(_rm.GetString("rv29")),
        TimeoutMS = new InArgument<int>(10000),
        WaitForReady = new InArgument<UiPath.Core.WaitForReady>(),
        InformativeScreenshot = "9772da831794bb07740f70af074c3be4",
        Id = Guid.Parse("86258173-ea38-4c6e-95d1-95ccf0612dba")
      };

      var browserBody = new ActivityAction<object>
      {
        Argument = new DelegateInArgument<object> { Name = "ContextTarget" },
        Handler = new Sequence
        {
          DisplayName = "Do",
          Variables =
          {
            new Variable<string> { Name = "HostName" },
            new Variable<bool> { Name = "IsOpen" }
          },
          Activities =
          {
            new GetHostname
            {
              // VB identifiers are case-insensitive, so "Hostname" binds to the `HostName`
              // variable declared above.
              out_Hostname = new OutArgument<string>(new VisualBasicReference<string>("Hostname"))
            },
            new UiPath.Core.Activities.NavigateTo
            {
              DisplayName = "Navigate To",
              Url = new InArgument<string>(new VisualBasicValue<string>(_rm.GetString("rv24")))
            },
            new UiPath.Core.Activities.UiElementExists
            {
              DisplayName = "Element Exists 'H1'",
              Target = elementTarget,
              Exists = new OutArgument<bool>(new VisualBasicReference<bool>("out_CandidateNotExist"))
            }
          }
        }
      };

      // Attaches to an already open Firefox window chosen by URL pattern instead of launching a
      // browser, then runs `browserBody` inside it.
      var attachBrowser = new UiPath.Core.Activities.BrowserScope
      {
        DisplayName = "Attach Browser 'Elvotix'",
        Selector = new InArgument<string>("<html app='Firefox.exe' url='*elvotix.example*' />"),
        BrowserType = new InArgument<UiPath.Core.BrowserType>(UiPath.Core.BrowserType.Firefox),
        Body = browserBody,
        InformativeScreenshot = "5b3e58487a84d0ca4b29a791be733bc6"
      };

      return new Sequence
      {
        Variables = { currentDirectory },
        Activities =
        {
          new TryCatch
          {
            // Everything after the optional directory switch runs inside this block, so a failure
            // while attaching or navigating still reaches the restore logic.
            DisplayName = "TryCatch",
            Try = new Sequence
            {
              Activities =
              {
                new If
                {
                  // When this is false the directory is never saved, and the restores test the
                  // same condition, so they also skip and never read the unset variable.
                  Condition = new InArgument<bool>(new VisualBasicValue<bool>(changeDirectoryCondition)),
                  Then = new Sequence
                  {
                    Activities =
                    {
                      new Assign
                      {
                        // Saving must come before the overwrite on the next assign, or the
                        // original directory would be lost.
                        To = new OutArgument<string>(currentDirectory),
                        Value = new InArgument<string>(new VisualBasicValue<string>(CurrentDirectoryExpression))
                      },
                      new Assign
                      {
                        To = new OutArgument<string>(new VisualBasicReference<string>(CurrentDirectoryExpression)),
                        Value = new InArgument<string>(new VisualBasicValue<string>(_rm.GetString("rv13")))
                      }
                    }
                  }
                },
                new Sequence
                {
                  DisplayName = "NavigateToCandidate",
                  Activities = { attachBrowser }
                }
              }
            },
            Catches =
            {
              new Catch<Exception>
              {
                // Restores the directory and then rethrows, so callers still see the exception;
                // `Finally` restores again, which writes the same saved value a second time.
                Action = new ActivityAction<Exception>
                {
                  Handler = new Sequence
                  {
                    Activities =
                    {
                      RestoreCurrentDirectory(changeDirectoryCondition),
                      new Rethrow()
                    }
                  }
                }
              }
            },
            Finally = RestoreCurrentDirectory(changeDirectoryCondition)
          }
        }
      };
    }

    /// <summary>
    /// Returns a new activity on each call because one activity instance cannot appear in two
    /// places in a workflow tree, and it is needed in both the catch and `Finally`.
    /// </summary>
    private static Activity RestoreCurrentDirectory(string condition)
    {
      return new If
      {
        Condition = new InArgument<bool>(new VisualBasicValue<bool>(condition)),
        Then = new Sequence
        {
          Activities =
          {
            new Assign
            {
              // Writes the saved value back by evaluating the variable name as a VB expression.
              To = new OutArgument<string>(new VisualBasicReference<string>(CurrentDirectoryExpression)),
              Value = new InArgument<string>(new VisualBasicValue<string>(CurrentDirectoryVariable))
            }
          }
        }
      };
    }
  }
}
