/*
 * Defines a workflow activity that works inside an attached browser tab. It opens a candidate
 * search and fills or ticks one search field for each entry of in_Filters. It then submits and
 * polls until a loading element is gone. If the no-results element does not appear within two
 * seconds, it sets the page size to 250, waits again, extracts the paged table into
 * out_CandidateDT and rewrites each row's ID column; otherwise it builds an empty table, and it
 * logs a message in both cases. The constructor only registers expression settings and a lazy
 * Implementation delegate, while GetImplementation builds the tree and passes most nodes through
 * Init to record them. A TryCatch wraps the whole run, may switch the process working directory
 * first, and restores it afterwards.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Diagnostics;
using System.Linq;
using System.Net.Mail;
using System.Xml;
using System.Text.RegularExpressions;

using UiPath.Core;
using UiPath.Core.Activities;

using System.Activities;
using System.Activities.Statements;
using System.Activities.Expressions;
using System.Activities.Validation;
using System.Activities.XamlIntegration;

using Microsoft.VisualBasic.Activities;
using System.Windows.Markup;
using System.ComponentModel;
using System.Xml.Serialization;
using System.Reflection;
using System.Resources;
using System.Runtime.InteropServices;
using UiPath.DataTableUtilities;
using UiPath.Excel;
using System.Activities.DynamicUpdate;
using UiPath.Excel.Activities;
using Microsoft.VisualBasic.CompilerServices;
using UiPath.UIAutomationNext.Models.ExtractData;
using UiPath.UIAutomationNext.Enums;
using UiPath.UIAutomationNext.Activities;
using UiPath.Platform.ObjectLibrary;
using UiPath.Shared.Activities;
using UiPath.UIAutomationNext.Contracts;

namespace QuabeDex
{
    /// <summary>
    /// The description holds an encoded designer payload and must be kept as it is.
    /// </summary>
    [System.ComponentModel.Browsable(true)]
    [System.ComponentModel.Category("ElvoTix")]
    [System.ComponentModel.DisplayName("GetCandidatesWIthFilter")]
    [System.ComponentModel.Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class GetCandidatesWIthFilter : System.Activities.Activity
    {
        #region Properties

        /// <summary>
        /// On the results path it receives the extracted table with IDs rewritten; when the
        /// no-results marker is found, it instead receives an empty table built from the resource
        /// schema.
        /// </summary>
        [System.ComponentModel.Category("Output")]
        public OutArgument<DataTable> out_CandidateDT { get; set; }

        /// <summary>
        /// Maps a filter label, matched after upper-casing, to the text typed into its field; for
        /// list-type filters the value is not used and the input is ticked or clicked instead.
        /// </summary>
        [System.ComponentModel.Category("Input")]
        public InArgument<Dictionary<string, string>> in_Filters { get; set; }

        #endregion


        #region Constructors

        /// <summary>
        /// Prepares everything the runtime reads before the workflow first runs: the id dictionary,
        /// the default filter, the VB namespace and assembly lists, the Implementation delegate and
        /// the compiled expression root. Nothing here touches the browser or the resource file;
        /// both are reached only when GetImplementation is invoked. A caller that binds its own
        /// in_Filters replaces the default dictionary expression set below rather than merging with
        /// it, so the single default entry is then not applied.
        /// </summary>
        public GetCandidatesWIthFilter()
        {
            // This must exist before GetImplementation runs, because every build copies it.
            ConstructorIdRefDictionary = new Dictionary<object, string>();
            // The default filter has a single entry. The same key given twice in a VB collection
            // initializer makes Dictionary.Add throw, so callers must supply unique labels. An
            // empty dictionary simply skips the filter loop and searches unfiltered.
            in_Filters = new InArgument<Dictionary<string,string>>((System.Activities.Activity<Dictionary<string,string>>) (new Microsoft.VisualBasic.Activities.VisualBasicValue<Dictionary<string,string>>("new Dictionary(of string, string) from {{\"Forløbsstatus\", \"A - Ny Vikar, ROV\"}}")));
// These namespace imports are the scope in which every VB expression is resolved; removing one can
// break expressions that rely on it, such as Regex from System.Text.RegularExpressions.
TextExpression.SetNamespacesForImplementation(this, new List<string>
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
  "System.Text.RegularExpressions",
  "System.Runtime.Serialization",
  "System.Collections.ObjectModel",
  "UiPath.UIAutomationNext.Enums",
  "System.ComponentModel",
  "System.Xml.Serialization",
  "System.Reflection",
  "System.Runtime.InteropServices",
  "UiPath.DataTableUtilities",
  "UiPath.Excel",
  "System.Activities.DynamicUpdate",
  "UiPath.Excel.Activities",
  "Microsoft.VisualBasic.CompilerServices",
  "UiPath.UIAutomationNext.Models.ExtractData",
  "UiPath.UIAutomationNext.Activities",
  "UiPath.Platform.ObjectLibrary",
  "UiPath.Shared.Activities",
  "UiPath.UIAutomationNext.Contracts"
});
// These are the assemblies that VB expressions may reference when they are resolved; a type used
// in an expression whose assembly is missing from this list will not resolve.
TextExpression.SetReferencesForImplementation(this, new List<AssemblyReference>
{
  new AssemblyReference()
  {
    // Each entry gives only a simple assembly name, with no version, culture or public key token,
    // so the reference carries no version constraint. It only adds the assembly to the set that VB
    // expression texts may bind against. Adding an expression that uses a type from a new assembly
    // needs a matching entry here and in the namespace list above, and the precompiled expression
    // root has to agree with the new text.
    AssemblyName = new AssemblyName("System.Activities")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("Microsoft.VisualBasic")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("mscorlib")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.Data")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.Data.DataSetExtensions")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.Drawing")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.Core")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.Xml")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.Xml.Linq")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("PresentationFramework")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("WindowsBase")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("PresentationCore")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.Xaml")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.System.Activities")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.UiAutomation.Activities")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.Runtime.Serialization")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.UIAutomationNext")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.Memory")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.Excel.Activities.Design")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.Excel.Activities")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.Excel")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.System.Activities.Design")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.ServiceModel")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("Microsoft.Bcl.AsyncInterfaces")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.ValueTuple")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("System.ComponentModel.Composition")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.OCR.Activities.Design")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.UIAutomationCore")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.UIAutomationNext.Activities")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.Platform")
  },
  new AssemblyReference()
  {
    AssemblyName = new AssemblyName("UiPath.OCR.Activities")
  }
});
            // The tree is created lazily through this delegate, so resources and expressions are
            // read only when the runtime needs the implementation, not when the activity object is
            // constructed.
            this.Implementation = new Func<System.Activities.Activity>(this.GetImplementation);
// Attaches the precompiled expression root, so the VB expression texts in the tree run as compiled
// code and the text is not compiled at run time; any change to an expression text here has to
// match that root.
CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, (ICompiledExpressionRoot) new Namespace_2792.GetCandidatesWIthFilter_Expressions((Activity) this));
        }

        /// <summary>
        /// Builds the workflow tree afresh each time the runtime asks for the implementation.
        /// IdRefDictionary is reset from the constructor's copy first, because Init adds every node
        /// and Dictionary.Add throws on a duplicate key.
        /// </summary>
        private System.Activities.Activity GetImplementation()
        {
            // Starts from a copy so that the entries added by Init during this build never reach
            // ConstructorIdRefDictionary, and a later rebuild begins from the same base.
            this.IdRefDictionary = new Dictionary<object, string>(ConstructorIdRefDictionary);
          // Every selector, several VB expression texts, the empty-table schema, the log text and
          // the working-directory condition are read through this manager under the base name
          // given, from this class's own assembly. GetString returns null for a key that is not
          // present, which would leave the affected selector or expression unset rather than fail
          // here. A missing resource set fails at the first GetString call, so a broken resource
          // shows up when the tree is built, not when the activity is constructed.
          ResourceManager rm = new ResourceManager("QuabeDex.GetCandidatesWIthFilter", typeof (GetCandidatesWIthFilter).Assembly);
          // The Try branch writes this variable through a VariableReference to the object, while
          // the Catch and Finally branches read it through the VB text of its Name. The Name and
          // those texts must therefore stay identical. This variable is not passed to Init, and
          // neither are the outer Sequence, TryCatch, If and Assign nodes that use it, so none of
          // them gets an entry in IdRefDictionary.
          Variable<string> currentDirectory = new Variable<string>() { Name = "____currentDirectory____", Modifiers = VariableModifiers.None };

          // Runs inside the element scope of a list-type filter. It reads the input's "type"
          // attribute, ticks a checkbox with Check (which leaves an already ticked box ticked),
          // and single-clicks any other input type.
          ActivityAction<object> inputScopeBody = new ActivityAction<object>()
          {
            Argument = new DelegateInArgument<object>() { Name = "ContextTarget" },
            DisplayName = "ActivityAction`1",
            Handler = (Activity) Init(new Sequence()
            {
              Variables = { new Variable<string>() { Name = "InputType", Modifiers = VariableModifiers.None } },
              Activities =
              {
                (Activity) Init(new WaitUiElementAppear()
                {
                  FoundElement = new OutArgument<UiElement>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<UiElement>()
                    {
                      ExpressionText = "InputElement",
                      DisplayName = "VisualBasicReference<UiElement>"
                    },
                    EvaluationOrder = -1
                  },
                  WaitVisible = (InArgument<bool>) null,
                  WaitActive = (InArgument<bool>) null,
                  Target = new Target()
                  {
                    Selector = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(rm.GetString("rv81"))),
                    TimeoutMS = new InArgument<int>(),
                    WaitForReady = new InArgument<WaitForReady>(),
                    Id = Guid.Parse("04a59d34-cfca-4eea-b245-b99e2db8e485")
                  },
                  ContinueOnError = (InArgument<bool>) null,
                  Result = (OutArgument<UiElement>) null,
                  DisplayName = "Find Element"
                }, "WaitUiElementAppear_3"),
                (Activity) Init(new GetAttribute()
                {
                  Result = new OutArgument<string>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                    {
                      ExpressionText = "InputType",
                      DisplayName = "VisualBasicReference<String>"
                    },
                    EvaluationOrder = -1
                  },
                  Attribute = new InArgument<string>()
                  {
                    Expression = new Literal<string>() { Value = "type", DisplayName = "Literal<String>" },
                    EvaluationOrder = -1
                  },
                  ContinueOnError = (InArgument<bool>) null,
                  Target = new Target()
                  {
                    TimeoutMS = new InArgument<int>(),
                    WaitForReady = new InArgument<WaitForReady>(),
                    Element = new InArgument<UiElement>(new Microsoft.VisualBasic.Activities.VisualBasicValue<UiElement>("InputElement")),
                    Id = Guid.Parse("ddd5c11f-91be-40f5-b84b-caf32cb7c2e4")
                  },
                  DisplayName = "Get Attribute"
                }, "GetAttribute_3"),
                (Activity) Init(new If()
                {
                  Condition = new InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>("InputType = \"checkbox\"")),
                  Then = (Activity) Init(new Check()
                  {
                    Action = new InArgument<CheckType>()
                    {
                      Expression = new Literal<CheckType>() { Value = CheckType.Check, DisplayName = "Literal<CheckType>" },
                      EvaluationOrder = -1
                    },
                    DelayBefore = new InArgument<int>()
                    {
                      Expression = new Literal<int>() { Value = 10, DisplayName = "Literal<Int32>" },
                      EvaluationOrder = -1
                    },
                    DelayAfter = new InArgument<int>()
                    {
                      Expression = new Literal<int>() { Value = 10, DisplayName = "Literal<Int32>" },
                      EvaluationOrder = -1
                    },
                    AlterIfDisabled = (InArgument<bool>) null,
                    ContinueOnError = (InArgument<bool>) null,
                    Target = new Target()
                    {
                      TimeoutMS = new InArgument<int>(),
                      WaitForReady = new InArgument<WaitForReady>(),
                      Element = new InArgument<UiElement>(new Microsoft.VisualBasic.Activities.VisualBasicValue<UiElement>("InputElement")),
                      Id = Guid.Parse("ed3980a5-075d-4b40-86c3-51fb05db33eb")
                    },
                    DisplayName = "Check"
                  }, "Check_2"),
                  Else = (Activity) Init(new Click()
                  {
                    KeyModifiers = new InArgument<KeyModifiers>()
                    {
                      Expression = new Literal<KeyModifiers>() { Value = KeyModifiers.None, DisplayName = "Literal<KeyModifiers>" },
                      EvaluationOrder = -1
                    },
                    CursorPosition = new CursorPosition()
                    {
                      OffsetX = new InArgument<int>(),
                      OffsetY = new InArgument<int>(),
                      Position = Position.Center
                    },
                    SimulateClick = new InArgument<bool>()
                    {
                      Expression = new Literal<bool>() { Value = true, DisplayName = "Literal<Boolean>" },
                      EvaluationOrder = -1
                    },
                    SendWindowMessages = (InArgument<bool>) null,
                    CursorMotionType = (InArgument<CursorMotionType>) null,
                    ClickType = new InArgument<ClickType>()
                    {
                      Expression = new Literal<ClickType>() { Value = ClickType.CLICK_SINGLE, DisplayName = "Literal<ClickType>" },
                      EvaluationOrder = -1
                    },
                    MouseButton = new InArgument<MouseButton>()
                    {
                      Expression = new Literal<MouseButton>() { Value = MouseButton.BTN_LEFT, DisplayName = "Literal<MouseButton>" },
                      EvaluationOrder = -1
                    },
                    DelayMS = new InArgument<int>()
                    {
                      Expression = new Literal<int>() { Value = 10, DisplayName = "Literal<Int32>" },
                      EvaluationOrder = -1
                    },
                    DelayBefore = new InArgument<int>()
                    {
                      Expression = new Literal<int>() { Value = 10, DisplayName = "Literal<Int32>" },
                      EvaluationOrder = -1
                    },
                    AlterIfDisabled = (InArgument<bool>) null,
                    Target = new Target()
                    {
                      TimeoutMS = new InArgument<int>(),
                      WaitForReady = new InArgument<WaitForReady>(),
                      Element = new InArgument<UiElement>(new Microsoft.VisualBasic.Activities.VisualBasicValue<UiElement>("InputElement")),
                      Id = Guid.Parse("612e236e-38cf-4f69-b363-989d2258e3fe")
                    },
                    ContinueOnError = (InArgument<bool>) null,
                    DisplayName = "Click"
                  }, "Click_4"),
                  DisplayName = "If"
                }, "If_2")
              },
              DisplayName = "Sequence"
            }, "Sequence_6")
          };

          // Handles one filter entry. The key is upper-cased and used to locate the label (the
          // upper-casing suggests labels are matched in upper case), and the label's parentid
          // without "-label" gives the id of the control to fill. When a list container is found,
          // the inner input is ticked or clicked; otherwise the value is typed in as text.
          ActivityAction<KeyValuePair<string, string>> filterBody = new ActivityAction<KeyValuePair<string, string>>()
          {
            Argument = new DelegateInArgument<KeyValuePair<string, string>>() { Name = "kv" },
            DisplayName = "ActivityAction`1",
            Handler = (Activity) Init(new Sequence()
            {
              Variables =
              {
                new Variable<string>() { Name = "FilterLabel", Modifiers = VariableModifiers.None },
                new Variable<string>() { Name = "FilterValue", Modifiers = VariableModifiers.None },
                new Variable<UiElement>() { Name = "LabelElement", Modifiers = VariableModifiers.None },
                new Variable<string>() { Name = "ParentId", Modifiers = VariableModifiers.None },
                new Variable<UiElement>() { Name = "InputElement", Modifiers = VariableModifiers.None },
                new Variable<string>() { Name = "InputTag", Modifiers = VariableModifiers.None },
                new Variable<IEnumerable<UiElement>>() { Name = "ElementChildren", Modifiers = VariableModifiers.None },
                new Variable<UiElement>() { Name = "ListElement", Modifiers = VariableModifiers.None }
              },
              Activities =
              {
                (Activity) Init(new Assign()
                {
                  To = new OutArgument<string>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                    {
                      ExpressionText = "FilterLabel",
                      DisplayName = "VisualBasicReference<String>"
                    },
                    EvaluationOrder = -1
                  },
                  Value = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("kv.Key.ToUpper")),
                  DisplayName = "Assign"
                }, "Assign_1"),
                (Activity) Init(new Assign()
                {
                  To = new OutArgument<string>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                    {
                      ExpressionText = "FilterValue",
                      DisplayName = "VisualBasicReference<String>"
                    },
                    EvaluationOrder = -1
                  },
                  Value = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("kv.Value")),
                  DisplayName = "Assign"
                }, "Assign_2"),
                (Activity) Init(new Assign()
                {
                  To = new OutArgument<UiElement>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<UiElement>()
                    {
                      ExpressionText = "LabelElement",
                      DisplayName = "VisualBasicReference<UiElement>"
                    },
                    EvaluationOrder = -1
                  },
                  Value = new InArgument<UiElement>(new Microsoft.VisualBasic.Activities.VisualBasicValue<UiElement>(rm.GetString("rv63"))),
                  DisplayName = "Assign"
                }, "Assign_5"),
                (Activity) Init(new GetAttribute()
                {
                  Result = new OutArgument<string>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                    {
                      ExpressionText = "ParentId",
                      DisplayName = "VisualBasicReference<String>"
                    },
                    EvaluationOrder = -1
                  },
                  Attribute = new InArgument<string>()
                  {
                    Expression = new Literal<string>() { Value = "parentid", DisplayName = "Literal<String>" },
                    EvaluationOrder = -1
                  },
                  ContinueOnError = (InArgument<bool>) null,
                  Target = new Target()
                  {
                    TimeoutMS = new InArgument<int>(),
                    WaitForReady = new InArgument<WaitForReady>(),
                    Element = new InArgument<UiElement>(new Microsoft.VisualBasic.Activities.VisualBasicValue<UiElement>("LabelElement")),
                    Id = Guid.Parse("28c904b4-a889-46ad-8e87-56319b248012")
                  },
                  DisplayName = "Get Attribute"
                }, "GetAttribute_1"),
                (Activity) Init(new Assign()
                {
                  To = new OutArgument<string>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                    {
                      ExpressionText = "ParentId",
                      DisplayName = "VisualBasicReference<String>"
                    },
                    EvaluationOrder = -1
                  },
                  Value = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("ParentId.Replace(\"-label\", string.Empty)")),
                  DisplayName = "Assign"
                }, "Assign_3"),
                (Activity) Init(new WaitUiElementAppear()
                {
                  FoundElement = new OutArgument<UiElement>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<UiElement>()
                    {
                      ExpressionText = "InputElement",
                      DisplayName = "VisualBasicReference<UiElement>"
                    },
                    EvaluationOrder = -1
                  },
                  WaitVisible = (InArgument<bool>) null,
                  WaitActive = (InArgument<bool>) null,
                  Target = new Target()
                  {
                    Selector = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(rm.GetString("rv69"))),
                    TimeoutMS = new InArgument<int>(),
                    WaitForReady = new InArgument<WaitForReady>(),
                    Id = Guid.Parse("64c6b5c2-d74c-432a-9f15-3343e9947822")
                  },
                  ContinueOnError = (InArgument<bool>) null,
                  Result = (OutArgument<UiElement>) null,
                  DisplayName = "Find Element"
                }, "WaitUiElementAppear_2"),
                (Activity) Init(new FindChildren()
                {
                  Filter = new InArgument<string>()
                  {
                    Expression = new Literal<string>() { Value = "<webctrl />", DisplayName = "Literal<String>" },
                    EvaluationOrder = -1
                  },
                  Scope = new InArgument<FindScope>()
                  {
                    Expression = new Literal<FindScope>() { Value = FindScope.FIND_CHILDREN, DisplayName = "Literal<FindScope>" },
                    EvaluationOrder = -1
                  },
                  Children = new OutArgument<IEnumerable<UiElement>>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<IEnumerable<UiElement>>()
                    {
                      ExpressionText = "ElementChildren",
                      DisplayName = "VisualBasicReference<IEnumerable<UiElement>>"
                    },
                    EvaluationOrder = -1
                  },
                  Target = new Target()
                  {
                    TimeoutMS = new InArgument<int>(),
                    WaitForReady = new InArgument<WaitForReady>(),
                    Element = new InArgument<UiElement>(new Microsoft.VisualBasic.Activities.VisualBasicValue<UiElement>("InputElement")),
                    Id = Guid.Parse("7051821a-f10c-4701-992d-70c0131903da")
                  },
                  ContinueOnError = (InArgument<bool>) null,
                  DisplayName = "Find Children"
                }, "FindChildren_1"),
                (Activity) Init(new Assign()
                {
                  To = new OutArgument<UiElement>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<UiElement>()
                    {
                      ExpressionText = "ListElement",
                      DisplayName = "VisualBasicReference<UiElement>"
                    },
                    EvaluationOrder = -1
                  },
                  Value = new InArgument<UiElement>(new Microsoft.VisualBasic.Activities.VisualBasicValue<UiElement>(rm.GetString("rv73"))),
                  DisplayName = "Assign"
                }, "Assign_4"),
                (Activity) Init(new If()
                {
                  Condition = new InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>("ListElement IsNot Nothing")),
                  Then = (Activity) Init(new ElementScope()
                  {
                    UiElement = (OutArgument<UiElement>) null,
                    Target = new Target()
                    {
                      TimeoutMS = new InArgument<int>(),
                      WaitForReady = new InArgument<WaitForReady>(),
                      Element = new InArgument<UiElement>(new Microsoft.VisualBasic.Activities.VisualBasicValue<UiElement>("ListElement")),
                      Id = Guid.Parse("cf80ef8c-2295-4d75-808f-9fbd8079d10a")
                    },
                    Body = inputScopeBody,
                    InformativeScreenshot = null,
                    ContinueOnError = (InArgument<bool>) null,
                    DisplayName = "Element Scope"
                  }, "ElementScope_1"),
                  Else = null,
                  DisplayName = "If"
                }, "If_1"),
                (Activity) Init(new If()
                {
                  Condition = new InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>("ListElement Is Nothing")),
                  Then = (Activity) Init(new Sequence()
                  {
                    Activities =
                    {
                      (Activity) Init(new WaitUiElementAppear()
                      {
                        FoundElement = new OutArgument<UiElement>()
                        {
                          Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<UiElement>()
                          {
                            ExpressionText = "InputElement",
                            DisplayName = "VisualBasicReference<UiElement>"
                          },
                          EvaluationOrder = -1
                        },
                        WaitVisible = (InArgument<bool>) null,
                        WaitActive = (InArgument<bool>) null,
                        Target = new Target()
                        {
                          Selector = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(rm.GetString("rv95"))),
                          TimeoutMS = new InArgument<int>(),
                          WaitForReady = new InArgument<WaitForReady>(),
                          Id = Guid.Parse("64c6b5c2-d74c-432a-9f15-3343e9947822")
                        },
                        ContinueOnError = (InArgument<bool>) null,
                        Result = (OutArgument<UiElement>) null,
                        DisplayName = "Find Element"
                      }, "WaitUiElementAppear_4"),
                      (Activity) Init(new SetValue()
                      {
                        Text = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("FilterValue")),
                        DelayBefore = new InArgument<int>()
                        {
                          Expression = new Literal<int>() { Value = 10, DisplayName = "Literal<Int32>" },
                          EvaluationOrder = -1
                        },
                        DelayAfter = new InArgument<int>()
                        {
                          Expression = new Literal<int>() { Value = 10, DisplayName = "Literal<Int32>" },
                          EvaluationOrder = -1
                        },
                        AlterIfDisabled = (InArgument<bool>) null,
                        ContinueOnError = (InArgument<bool>) null,
                        Target = new Target()
                        {
                          TimeoutMS = new InArgument<int>(),
                          WaitForReady = new InArgument<WaitForReady>(),
                          Element = new InArgument<UiElement>(new Microsoft.VisualBasic.Activities.VisualBasicValue<UiElement>("InputElement")),
                          Id = Guid.Parse("0630c4e0-c63a-45fc-893c-8892457f488d")
                        },
                        DisplayName = "Set Text"
                      }, "SetValue_2")
                    },
                    DisplayName = "Sequence"
                  }, "Sequence_7"),
                  Else = null,
                  DisplayName = "If"
                }, "If_3")
              },
              DisplayName = "Body"
            }, "Sequence_4")
          };

          // Runs once for each extracted row and overwrites the row's "ID" column with the result
          // of a resource expression, which is evaluated in a scope where CandidateRegex is
          // visible. The table handed to the loop must therefore already contain an "ID" column,
          // or the assignment fails.
          ActivityAction<DataRow> rowBody = new ActivityAction<DataRow>()
          {
            Argument = new DelegateInArgument<DataRow>() { Name = "CurrentRow" },
            DisplayName = "ActivityAction`1",
            Handler = (Activity) Init(new Assign()
            {
              To = new OutArgument<object>()
              {
                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<object>()
                {
                  ExpressionText = "CurrentRow(\"ID\")",
                  DisplayName = "VisualBasicReference<Object>"
                },
                EvaluationOrder = -1
              },
              Value = new InArgument<object>((Activity<object>) new Microsoft.VisualBasic.Activities.VisualBasicValue<object>(rm.GetString("rv149"))),
              DisplayName = "Assign"
            }, "Assign_6")
          };

          // Runs inside the attached Firefox tab. The order matters: open the candidate search,
          // collect the labels, apply the filters, submit, wait for loading to end, then either
          // extract the results or build an empty table, and finally log.
          ActivityAction<object> browserBody = new ActivityAction<object>()
          {
            Argument = new DelegateInArgument<object>() { Name = "ContextTarget" },
            DisplayName = "ActivityAction`1",
            Handler = (Activity) Init(new Sequence()
            {
              Variables =
              {
                new Variable<IEnumerable<UiElement>>() { Name = "AllLabels", Modifiers = VariableModifiers.None },
                new Variable<bool>() { Name = "NoResults", Modifiers = VariableModifiers.None },
                new Variable<bool>() { Name = "LoadingData", Modifiers = VariableModifiers.None }
              },
              Activities =
              {
                (Activity) Init(new Click()
                {
                  KeyModifiers = new InArgument<KeyModifiers>()
                  {
                    Expression = new Literal<KeyModifiers>() { Value = KeyModifiers.None, DisplayName = "Literal<KeyModifiers>" },
                    EvaluationOrder = -1
                  },
                  CursorPosition = new CursorPosition()
                  {
                    OffsetX = new InArgument<int>(),
                    OffsetY = new InArgument<int>(),
                    Position = Position.Center
                  },
                  SimulateClick = new InArgument<bool>()
                  {
                    Expression = new Literal<bool>() { Value = true, DisplayName = "Literal<Boolean>" },
                    EvaluationOrder = -1
                  },
                  SendWindowMessages = (InArgument<bool>) null,
                  CursorMotionType = (InArgument<CursorMotionType>) null,
                  ClickType = new InArgument<ClickType>()
                  {
                    Expression = new Literal<ClickType>() { Value = ClickType.CLICK_SINGLE, DisplayName = "Literal<ClickType>" },
                    EvaluationOrder = -1
                  },
                  MouseButton = new InArgument<MouseButton>()
                  {
                    Expression = new Literal<MouseButton>() { Value = MouseButton.BTN_LEFT, DisplayName = "Literal<MouseButton>" },
                    EvaluationOrder = -1
                  },
                  DelayMS = (InArgument<int>) null,
                  DelayBefore = (InArgument<int>) null,
                  AlterIfDisabled = (InArgument<bool>) null,
                  Target = new Target()
                  {
                    Selector = new InArgument<string>()
                    {
                      Expression = new Literal<string>() { Value = "<webctrl aaname='Kandidat' tag='SPAN' />", DisplayName = "Literal<String>" },
                      EvaluationOrder = -1
                    },
                    TimeoutMS = new InArgument<int>(),
                    WaitForReady = new InArgument<WaitForReady>(),
                    InformativeScreenshot = "767f7195176ee0ae6b8505f5bcb7d6db",
                    Id = Guid.Parse("6100148a-a496-4ad3-aefc-f0a7d74ee3de")
                  },
                  ContinueOnError = (InArgument<bool>) null,
                  DisplayName = "Click 'SPAN'"
                }, "Click_5"),
                (Activity) Init(new FindChildren()
                {
                  Filter = new InArgument<string>()
                  {
                    Expression = new Literal<string>() { Value = "<webctrl tag='LABEL' />", DisplayName = "Literal<String>" },
                    EvaluationOrder = -1
                  },
                  Scope = new InArgument<FindScope>()
                  {
                    Expression = new Literal<FindScope>() { Value = FindScope.FIND_DESCENDANTS, DisplayName = "Literal<FindScope>" },
                    EvaluationOrder = -1
                  },
                  Children = new OutArgument<IEnumerable<UiElement>>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<IEnumerable<UiElement>>()
                    {
                      ExpressionText = "AllLabels",
                      DisplayName = "VisualBasicReference<IEnumerable<UiElement>>"
                    },
                    EvaluationOrder = -1
                  },
                  Target = new Target()
                  {
                    Selector = new InArgument<string>()
                    {
                      Expression = new Literal<string>() { Value = rm.GetString("rv39"), DisplayName = "Literal<String>" },
                      EvaluationOrder = -1
                    },
                    TimeoutMS = new InArgument<int>(),
                    WaitForReady = new InArgument<WaitForReady>(),
                    Id = Guid.Parse("bbda8d21-5231-49d9-bd07-2136591acd2f")
                  },
                  ContinueOnError = (InArgument<bool>) null,
                  DisplayName = "Find Children"
                }, "FindChildren_3"),
                (Activity) Init(new UiPath.Core.Activities.ForEach<KeyValuePair<string, string>>()
                {
                  Body = filterBody,
                  CurrentIndex = (OutArgument<int>) null,
                  Values = new InArgument<IEnumerable>(new Microsoft.VisualBasic.Activities.VisualBasicValue<IEnumerable>("in_Filters")),
                  DisplayName = "For Each"
                }, "ForEach`1_1"),
                (Activity) Init(new Click()
                {
                  KeyModifiers = new InArgument<KeyModifiers>()
                  {
                    Expression = new Literal<KeyModifiers>() { Value = KeyModifiers.None, DisplayName = "Literal<KeyModifiers>" },
                    EvaluationOrder = -1
                  },
                  CursorPosition = new CursorPosition()
                  {
                    OffsetX = new InArgument<int>(),
                    OffsetY = new InArgument<int>(),
                    Position = Position.Center
                  },
                  SimulateClick = new InArgument<bool>()
                  {
                    Expression = new Literal<bool>() { Value = true, DisplayName = "Literal<Boolean>" },
                    EvaluationOrder = -1
                  },
                  SendWindowMessages = (InArgument<bool>) null,
                  CursorMotionType = (InArgument<CursorMotionType>) null,
                  ClickType = new InArgument<ClickType>()
                  {
                    Expression = new Literal<ClickType>() { Value = ClickType.CLICK_SINGLE, DisplayName = "Literal<ClickType>" },
                    EvaluationOrder = -1
                  },
                  MouseButton = new InArgument<MouseButton>()
                  {
                    Expression = new Literal<MouseButton>() { Value = MouseButton.BTN_LEFT, DisplayName = "Literal<MouseButton>" },
                    EvaluationOrder = -1
                  },
                  DelayMS = (InArgument<int>) null,
                  DelayBefore = new InArgument<int>()
                  {
                    Expression = new Literal<int>() { Value = 10, DisplayName = "Literal<Int32>" },
                    EvaluationOrder = -1
                  },
                  AlterIfDisabled = (InArgument<bool>) null,
                  Target = new Target()
                  {
                    Selector = new InArgument<string>()
                    {
                      Expression = new Literal<string>() { Value = "<webctrl parentid='submitSearch' tag='DIV' />", DisplayName = "Literal<String>" },
                      EvaluationOrder = -1
                    },
                    TimeoutMS = new InArgument<int>(),
                    WaitForReady = new InArgument<WaitForReady>(),
                    InformativeScreenshot = "7d83e1913ad09261db3de29c3442db72",
                    Id = Guid.Parse("6100148a-a496-4ad3-aefc-f0a7d74ee3de")
                  },
                  ContinueOnError = (InArgument<bool>) null,
                  DisplayName = "Click 'SPAN'"
                }, "Click_6"),
                (Activity) Init(new InterruptibleDoWhile()
                {
                  Condition = (Activity<bool>) Init(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>("LoadingData") { DisplayName = "VisualBasicValue<Boolean>" }, "VisualBasicValue`1_1"),
                  Body = (Activity) Init(new Sequence()
                  {
                    Activities =
                    {
                      (Activity) Init(new UiElementExists()
                      {
                        Exists = new OutArgument<bool>()
                        {
                          Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<bool>()
                          {
                            ExpressionText = "LoadingData",
                            DisplayName = "VisualBasicReference<Boolean>"
                          },
                          EvaluationOrder = -1
                        },
                        Target = new Target()
                        {
                          Selector = new InArgument<string>()
                          {
                            Expression = new Literal<string>() { Value = rm.GetString("rv108"), DisplayName = "Literal<String>" },
                            EvaluationOrder = -1
                          },
                          TimeoutMS = new InArgument<int>()
                          {
                            Expression = new Literal<int>() { Value = 1000, DisplayName = "Literal<Int32>" },
                            EvaluationOrder = -1
                          },
                          WaitForReady = new InArgument<WaitForReady>(),
                          InformativeScreenshot = "cd5d26784fef5abb17e1c2ee1e5e05af",
                          Id = Guid.Parse("9557e55c-d812-4c77-b0ea-099c7a15c414")
                        },
                        ContinueOnError = (InArgument<bool>) null,
                        Result = (OutArgument<bool>) null,
                        DisplayName = "Element Exists 'TD'"
                      }, "UiElementExists_3"),
                      (Activity) Init(new System.Activities.Statements.Delay()
                      {
                        Duration = new InArgument<TimeSpan>()
                        {
                          Expression = new Literal<TimeSpan>() { Value = TimeSpan.Parse("00:00:00.5000000"), DisplayName = "Literal<TimeSpan>" },
                          EvaluationOrder = -1
                        },
                        DisplayName = "Delay"
                      }, "Delay_5")
                    },
                    DisplayName = "Body"
                  }, "Sequence_11"),
                  DisplayName = "Do While"
                }, "InterruptibleDoWhile_2"),
                (Activity) Init(new UiElementExists()
                {
                  Exists = new OutArgument<bool>()
                  {
                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<bool>()
                    {
                      ExpressionText = "NoResults",
                      DisplayName = "VisualBasicReference<Boolean>"
                    },
                    EvaluationOrder = -1
                  },
                  Target = new Target()
                  {
                    Selector = new InArgument<string>()
                    {
                      Expression = new Literal<string>() { Value = rm.GetString("rv115"), DisplayName = "Literal<String>" },
                      EvaluationOrder = -1
                    },
                    TimeoutMS = new InArgument<int>()
                    {
                      Expression = new Literal<int>() { Value = 2000, DisplayName = "Literal<Int32>" },
                      EvaluationOrder = -1
                    },
                    WaitForReady = new InArgument<WaitForReady>(),
                    InformativeScreenshot = "70962930434dc88493db82528d73b1a6",
                    Id = Guid.Parse("9557e55c-d812-4c77-b0ea-099c7a15c414")
                  },
                  ContinueOnError = (InArgument<bool>) null,
                  Result = (OutArgument<bool>) null,
                  DisplayName = "Element Exists 'TD'"
                }, "UiElementExists_1"),
                (Activity) Init(new If()
                {
                  Condition = new InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>("not NoResults")),
                  Then = (Activity) Init(new Sequence()
                  {
                    Variables =
                    {
                      new Variable<Regex>()
                      {
                        // Captures the digits after "candidateId=" in group 1; for a link
                        // containing "candidateId=4711", group 1 is "4711". The regex is built
                        // once per search and then reused for every row.
                        Name = "CandidateRegex",
                        Default = new Microsoft.VisualBasic.Activities.VisualBasicValue<Regex>("New Regex(\"candidateId=(\\d+)\")") { DisplayName = "VisualBasicValue<Regex>" },
                        Modifiers = VariableModifiers.None
                      }
                    },
                    Activities =
                    {
                      (Activity) Init(new SetValue()
                      {
                        Text = new InArgument<string>()
                        {
                          Expression = new Literal<string>() { Value = "250", DisplayName = "Literal<String>" },
                          EvaluationOrder = -1
                        },
                        DelayBefore = (InArgument<int>) null,
                        DelayAfter = (InArgument<int>) null,
                        AlterIfDisabled = (InArgument<bool>) null,
                        ContinueOnError = (InArgument<bool>) null,
                        Target = new Target()
                        {
                          Selector = new InArgument<string>()
                          {
                            Expression = new Literal<string>() { Value = rm.GetString("rv124"), DisplayName = "Literal<String>" },
                            EvaluationOrder = -1
                          },
                          TimeoutMS = new InArgument<int>(),
                          WaitForReady = new InArgument<WaitForReady>(),
                          InformativeScreenshot = "345ef65f133529cac567f87416809a99",
                          Id = Guid.Parse("6ca01ab6-9ad7-44de-8879-fff713c13b6a")
                        },
                        DisplayName = "Set Text 'INPUT  pageSizeInput'"
                      }, "SetValue_3"),
                      (Activity) Init(new Click()
                      {
                        KeyModifiers = new InArgument<KeyModifiers>()
                        {
                          Expression = new Literal<KeyModifiers>() { Value = KeyModifiers.None, DisplayName = "Literal<KeyModifiers>" },
                          EvaluationOrder = -1
                        },
                        CursorPosition = new CursorPosition()
                        {
                          OffsetX = new InArgument<int>(),
                          OffsetY = new InArgument<int>(),
                          Position = Position.Center
                        },
                        SimulateClick = new InArgument<bool>()
                        {
                          Expression = new Literal<bool>() { Value = true, DisplayName = "Literal<Boolean>" },
                          EvaluationOrder = -1
                        },
                        SendWindowMessages = (InArgument<bool>) null,
                        CursorMotionType = (InArgument<CursorMotionType>) null,
                        ClickType = new InArgument<ClickType>()
                        {
                          Expression = new Literal<ClickType>() { Value = ClickType.CLICK_SINGLE, DisplayName = "Literal<ClickType>" },
                          EvaluationOrder = -1
                        },
                        MouseButton = new InArgument<MouseButton>()
                        {
                          Expression = new Literal<MouseButton>() { Value = MouseButton.BTN_LEFT, DisplayName = "Literal<MouseButton>" },
                          EvaluationOrder = -1
                        },
                        DelayMS = (InArgument<int>) null,
                        DelayBefore = (InArgument<int>) null,
                        AlterIfDisabled = (InArgument<bool>) null,
                        Target = new Target()
                        {
                          Selector = new InArgument<string>()
                          {
                            Expression = new Literal<string>() { Value = rm.GetString("rv129"), DisplayName = "Literal<String>" },
                            EvaluationOrder = -1
                          },
                          TimeoutMS = new InArgument<int>(),
                          WaitForReady = new InArgument<WaitForReady>(),
                          InformativeScreenshot = "c10fe3d088974e359f4dc646e83c421e",
                          Id = Guid.Parse("a3f33c47-12b7-4874-a125-e8f56c361539")
                        },
                        ContinueOnError = (InArgument<bool>) null,
                        DisplayName = "Click 'SPAN'"
                      }, "Click_7"),
                      (Activity) Init(new InterruptibleDoWhile()
                      {
                        Condition = (Activity<bool>) Init(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>("LoadingData") { DisplayName = "VisualBasicValue<Boolean>" }, "VisualBasicValue`1_2"),
                        Body = (Activity) Init(new Sequence()
                        {
                          Activities =
                          {
                            (Activity) Init(new UiElementExists()
                            {
                              Exists = new OutArgument<bool>()
                              {
                                Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<bool>()
                                {
                                  ExpressionText = "LoadingData",
                                  DisplayName = "VisualBasicReference<Boolean>"
                                },
                                EvaluationOrder = -1
                              },
                              Target = new Target()
                              {
                                Selector = new InArgument<string>()
                                {
                                  Expression = new Literal<string>() { Value = rm.GetString("rv132"), DisplayName = "Literal<String>" },
                                  EvaluationOrder = -1
                                },
                                TimeoutMS = new InArgument<int>()
                                {
                                  Expression = new Literal<int>() { Value = 1000, DisplayName = "Literal<Int32>" },
                                  EvaluationOrder = -1
                                },
                                WaitForReady = new InArgument<WaitForReady>(),
                                InformativeScreenshot = "a47cae0152feaf01d612b32a74ac19a4",
                                Id = Guid.Parse("e16434fc-7d78-450e-adb0-2b462dc7461c")
                              },
                              ContinueOnError = (InArgument<bool>) null,
                              Result = (OutArgument<bool>) null,
                              DisplayName = "Element Exists 'SPAN'"
                            }, "UiElementExists_2"),
                            (Activity) Init(new System.Activities.Statements.Delay()
                            {
                              Duration = new InArgument<TimeSpan>()
                              {
                                Expression = new Literal<TimeSpan>() { Value = TimeSpan.Parse("00:00:00.5000000"), DisplayName = "Literal<TimeSpan>" },
                                EvaluationOrder = -1
                              },
                              DisplayName = "Delay"
                            }, "Delay_4")
                          },
                          DisplayName = "Body"
                        }, "Sequence_10"),
                        DisplayName = "Do While"
                      }, "InterruptibleDoWhile_1"),
                      (Activity) Init(new UiPath.Core.Activities.ExtractData()
                      {
                        ExtractMetadata = new InArgument<string>()
                        {
                          Expression = new Literal<string>() { Value = rm.GetString("rv135"), DisplayName = "Literal<String>" },
                          EvaluationOrder = -1
                        },
                        MaxNumberOfResults = new InArgument<int>()
                        {
                          Expression = new Literal<int>() { Value = 0, DisplayName = "Literal<Int32>" },
                          EvaluationOrder = -1
                        },
                        DataTable = new InOutArgument<DataTable>()
                        {
                          Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<DataTable>()
                          {
                            ExpressionText = "out_CandidateDT",
                            DisplayName = "VisualBasicReference<DataTable>"
                          },
                          EvaluationOrder = -1
                        },
                        NextLinkSelector = new InArgument<string>()
                        {
                          Expression = new Literal<string>() { Value = rm.GetString("rv138"), DisplayName = "Literal<String>" },
                          EvaluationOrder = -1
                        },
                        SimulateClick = new InArgument<bool>()
                        {
                          Expression = new Literal<bool>() { Value = true, DisplayName = "Literal<Boolean>" },
                          EvaluationOrder = -1
                        },
                        SendWindowMessages = (InArgument<bool>) null,
                        DelayBetweenPagesMS = new InArgument<int>()
                        {
                          Expression = new Literal<int>() { Value = 0, DisplayName = "Literal<Int32>" },
                          EvaluationOrder = -1
                        },
                        Target = new Target()
                        {
                          Selector = new InArgument<string>()
                          {
                            Expression = new Literal<string>() { Value = "<webctrl tag='TBODY' />", DisplayName = "Literal<String>" },
                            EvaluationOrder = -1
                          },
                          TimeoutMS = new InArgument<int>()
                          {
                            Expression = new Literal<int>() { Value = 5000, DisplayName = "Literal<Int32>" },
                            EvaluationOrder = -1
                          },
                          WaitForReady = new InArgument<WaitForReady>()
                          {
                            Expression = new Literal<WaitForReady>() { Value = WaitForReady.COMPLETE, DisplayName = "Literal<WaitForReady>" },
                            EvaluationOrder = -1
                          },
                          InformativeScreenshot = "7201c7e5ab16b2629d6d83799c0be995",
                          Id = Guid.Parse("2db18293-518e-47e5-aa1d-4931b12ee78f")
                        },
                        ContinueOnError = new InArgument<bool>()
                        {
                          Expression = new Literal<bool>() { Value = true, DisplayName = "Literal<Boolean>" },
                          EvaluationOrder = -1
                        },
                        DisplayName = "Extract Structured Data 'TBODY'"
                      }, "ExtractData_3"),
                      (Activity) Init(new ForEachRow()
                      {
                        ColumnCount = 9,
                        ColumnNames = null,
                        ColumnSelectionType = default(DataColumnSelectionType),
                        DataTable = new InArgument<DataTable>(new Microsoft.VisualBasic.Activities.VisualBasicValue<DataTable>("out_CandidateDT")),
                        Body = rowBody,
                        CurrentIndex = (OutArgument<int>) null,
                        Values = (InArgument<IEnumerable>) null,
                        DisplayName = "For Each Row in Data Table"
                      }, "ForEachRow_1")
                    },
                    DisplayName = "Sequence"
                  }, "Sequence_8"),
                  Else = (Activity) Init(new BuildDataTable()
                  {
                    TableInfo = rm.GetString("rv151"),
                    DataTable = new OutArgument<DataTable>()
                    {
                      Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<DataTable>()
                      {
                        ExpressionText = "out_CandidateDT",
                        DisplayName = "VisualBasicReference<DataTable>"
                      },
                      EvaluationOrder = -1
                    },
                    DisplayName = "Build Data Table"
                  }, "BuildDataTable_1"),
                  DisplayName = "If"
                }, "If_4"),
                (Activity) Init(new LogMessage()
                {
                  Message = new InArgument<object>((Activity<object>) new Microsoft.VisualBasic.Activities.VisualBasicValue<object>(rm.GetString("rv153"))),
                  Level = null,
                  DisplayName = "Log Message"
                }, "LogMessage_1")
              },
              DisplayName = "Do"
            }, "Sequence_3")
          };

          // The outer TryCatch ensures that the working-directory change in the Try branch is
          // always undone, whatever happens in the browser steps.
          return new Sequence()
          {
            Variables = { currentDirectory },
            Activities =
            {
              new TryCatch()
              {
                // Runs two steps in a fixed order: the optional working-directory switch, then the
                // sequence holding the browser scope. The switch must come first because the
                // directory restore in Catch and Finally reads the value it saved. Any exception
                // derived from Exception raised by either step, including a failing selector or a
                // timed-out UI lookup in the browser body, is handled by the single Catch below.
                // That Catch restores the directory and rethrows the exception.
                Try = new Sequence()
                {
                  Activities =
                  {
                    new If()
                    {
                      // The condition text comes from the resource file and is evaluated at run
                      // time; when it holds, the working directory is saved into
                      // ____currentDirectory____ and replaced, and the Catch and Finally branches
                      // test the same resource condition so that only a directory that was changed
                      // gets restored.
                      Condition = new InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(rm.GetString("rv4"))),
                      Then = new Sequence()
                      {
                        Activities =
                        {
                          new Assign()
                          {
                            // Saves the directory before it is overwritten, because the Catch and
                            // Finally branches read ____currentDirectory____ to put it back.
                            To = new OutArgument<string>()
                            {
                              Expression = new VariableReference<string>()
                              {
                                Variable = currentDirectory,
                                DisplayName = "VariableReference<String>"
                              },
                              EvaluationOrder = -1
                            },
                            Value = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("System.Environment.CurrentDirectory")),
                            DisplayName = "Assign"
                          },
                          new Assign()
                          {
                            To = new OutArgument<string>()
                            {
                              Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                              {
                                ExpressionText = "System.Environment.CurrentDirectory",
                                DisplayName = "VisualBasicReference<String>"
                              },
                              EvaluationOrder = -1
                            },
                            Value = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(rm.GetString("rv13"))),
                            DisplayName = "Assign"
                          }
                        },
                        DisplayName = "Sequence"
                      },
                      Else = null,
                      DisplayName = "If"
                    },
                    (Activity) Init(new Sequence()
                    {
                      Activities =
                      {
                        (Activity) Init(new BrowserScope()
                        {
                          Selector = new InArgument<string>()
                          {
                            Expression = new Literal<string>() { Value = "<html app='Firefox.exe' url='*elvotix.example*' />", DisplayName = "Literal<String>" },
                            EvaluationOrder = -1
                          },
                          BrowserType = new InArgument<BrowserType>()
                          {
                            Expression = new Literal<BrowserType>() { Value = BrowserType.Firefox, DisplayName = "Literal<BrowserType>" },
                            EvaluationOrder = -1
                          },
                          SearchScope = null,
                          Browser = null,
                          TimeoutMS = (InArgument<int>) null,
                          UiBrowser = (OutArgument<Browser>) null,
                          Reference = (string) null,
                          ContentHash = (string) null,
                          Body = browserBody,
                          InformativeScreenshot = "80da95870ca0cd7569838780128d4db3",
                          ContinueOnError = (InArgument<bool>) null,
                          DisplayName = "Attach Browser 'Calmelor Page'"
                        }, "BrowserScope_1")
                      },
                      DisplayName = "ElvoTix_GetCandidatesWIthFilter"
                    }, "Sequence_1")
                  },
                  DisplayName = "Sequence"
                },
                Catches =
                {
                  new Catch<Exception>()
                  {
                    // Restores the saved working directory before rethrowing, so a failure
                    // anywhere in the browser steps leaves the process directory as it was and the
                    // caller still receives the original exception.
                    Action = new ActivityAction<Exception>()
                    {
                      Handler = new Sequence()
                      {
                        Activities =
                        {
                          new If()
                          {
                            // This must stay the same resource key as the Try branch and the
                            // Finally branch; if the keys differ, the restore can run with an
                            // unset ____currentDirectory____ or can be skipped after the directory
                            // was changed.
                            Condition = new InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(rm.GetString("rv4"))),
                            Then = new Sequence()
                            {
                              Activities =
                              {
                                new Assign()
                                {
                                  // Writes back the value saved in the Try branch;
                                  // ____currentDirectory____ is the Name of the currentDirectory
                                  // variable declared on the outer Sequence, so the VB expression
                                  // resolves to that same variable.
                                  To = new OutArgument<string>()
                                  {
                                    Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                                    {
                                      ExpressionText = "System.Environment.CurrentDirectory",
                                      DisplayName = "VisualBasicReference<String>"
                                    },
                                    EvaluationOrder = -1
                                  },
                                  Value = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("____currentDirectory____")),
                                  DisplayName = "Assign"
                                }
                              },
                              DisplayName = "Sequence"
                            },
                            Else = null,
                            DisplayName = "If"
                          },
                          new Rethrow() { DisplayName = "Rethrow" }
                        },
                        DisplayName = "Sequence"
                      },
                      DisplayName = "ActivityAction`1"
                    }
                  }
                },
                Finally = new If()
                {
                  Condition = new InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(rm.GetString("rv4"))),
                  Then = new Sequence()
                  {
                    Activities =
                    {
                      new Assign()
                      {
                        // Runs on success and on failure, so the restore happens even when the
                        // catch rethrows; on the failure path the directory is therefore assigned
                        // twice, which is harmless because the value is the same both times.
                        To = new OutArgument<string>()
                        {
                          Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>()
                          {
                            ExpressionText = "System.Environment.CurrentDirectory",
                            DisplayName = "VisualBasicReference<String>"
                          },
                          EvaluationOrder = -1
                        },
                        Value = new InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("____currentDirectory____")),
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
        /// Holds the base id entries that every build starts from. The constructor creates it empty
        /// before any other setup, and GetImplementation copies it into a fresh IdRefDictionary
        /// each time. Only InitFromConstructor adds to it. Its internal visibility lets other code
        /// in the same assembly read or replace it. Replacing it with null would make the next
        /// GetImplementation call throw when it copies it.
        /// </summary>
        internal Dictionary<object, string> ConstructorIdRefDictionary { get; set; }
        /// <summary>
        /// Does the same as Init, but for nodes created in the constructor, and it fills the
        /// dictionary that each build later copies.
        /// </summary>
        private object InitFromConstructor(object node, string idRef)
        {
        // Add throws if the node is null or was already registered, so each constructor-time node
        // can be recorded once only. It also relies on the constructor having created the
        // dictionary; a call made before that assignment would fail on a null reference.
        ConstructorIdRefDictionary.Add(node, idRef);
      // Returns the same object it was given, typed as object, so the caller casts it back to the
      // node type in the same way as the inline casts around Init calls in GetImplementation.
      return node;
        }
        /// <summary>
        /// Replaced with a new copy at the start of every GetImplementation call, so entries never
        /// accumulate across builds. After a build it maps each node passed to Init to its id
        /// string, for example the first navigation click to "Click_5". Only the keys must be
        /// unique; two different nodes given the same id string would both be stored without an
        /// error, so the distinct suffixes such as "VisualBasicValue`1_1" and
        /// "VisualBasicValue`1_2" are what keep the ids apart.
        /// </summary>
        internal Dictionary<object, string> IdRefDictionary { get; set; }
        /// <summary>
        /// Records the node under its id reference and returns it unchanged, so calls can wrap
        /// object initialisers inline. Passing the same node twice throws, because Dictionary.Add
        /// rejects a duplicate key.
        /// </summary>
        private object Init(object node, string idRef)
        {
            // Throws if the node is already present or null, and also if IdRefDictionary has not
            // yet been assigned. That cannot happen during a build, because GetImplementation
            // resets the dictionary before creating any node. Nested Init calls run innermost
            // first, because an object initialiser is fully evaluated before the enclosing call.
            // For example, "WaitUiElementAppear_3" is added before the "Sequence_6" that contains
            // it.
            IdRefDictionary.Add(node, idRef);
// Returns the node unchanged so that Init can wrap an object initialiser inline and its result can
// be cast straight back to Activity or Activity<bool> where the tree needs it.
return node;
        }

        #endregion

    }

}
