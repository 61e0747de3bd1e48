#pragma warning disable
namespace QuabeDex {
using System;
using System.Collections.Generic;
using System.Data;
using System.Diagnostics;
using System.Activities;
using System.Activities.Expressions;
using System.Activities.Validation;
using System.Activities.XamlIntegration;
using Microsoft.VisualBasic.Activities;
using System.Xml.Serialization;
using UiPath.Core;
using UiPath.Core.Activities;
using UiPath.Core.Activities.Storage;
using System.Windows.Markup;

using System.Windows;
using UiPath.UIAutomationNext.Enums;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Activities.DynamicUpdate;
using System.Resources;

[System.ComponentModel.Browsable(true)]
[System.ComponentModel.Category("ElvoTix")]
[System.ComponentModel.DisplayName("SetCandidateStatus")]
[System.ComponentModel.Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
public class SetCandidateStatus : System.Activities.Activity
{
    [System.ComponentModel.Category("Input")]
    public System.Activities.InArgument<System.String> in_CandidateId { get; set; }

    [System.ComponentModel.Category("Input")]
    public System.Activities.InArgument<System.String> in_NewStatus { get; set; }

    private System.Resources.ResourceManager rm = new System.Resources.ResourceManager("QuabeDex.SetCandidateStatus", typeof(SetCandidateStatus).Assembly);
    
    public SetCandidateStatus()
    {
        ConstructorIdRefDictionary = new Dictionary<object, string>();
        String stored_argument_5f89d97c = "A - Aktiv vikar - 3 Bronze, ROV";
        String stored_argument_c50fa83b = "Literal<String>";
        String stored_argument_6491f7a9 = "1138192";
        this.in_NewStatus = new System.Activities.InArgument<System.String>() {Expression = new System.Activities.Expressions.Literal<System.String>() {Value = stored_argument_5f89d97c, Result = default(System.Activities.OutArgument<System.String>), DisplayName = stored_argument_c50fa83b}, EvaluationOrder = -1}; this.in_CandidateId = new System.Activities.InArgument<System.String>() {Expression = new System.Activities.Expressions.Literal<System.String>() {Value = stored_argument_6491f7a9, Result = default(System.Activities.OutArgument<System.String>), DisplayName = stored_argument_c50fa83b}, EvaluationOrder = -1}; System.Activities.Expressions.TextExpression.SetNamespacesForImplementation(this, new List<string>() {"System.Activities", "System.Activities.Statements", "System.Activities.Expressions", "System.Activities.Validation", "System.Activities.XamlIntegration", "Microsoft.VisualBasic", "Microsoft.VisualBasic.Activities", "System", "System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics", "System.Drawing", "System.IO", "System.Linq", "System.Net.Mail", "System.Xml", "System.Xml.Linq", "UiPath.Core", "UiPath.Core.Activities", "System.Windows.Markup", "System.Collections.ObjectModel", "UiPath.UIAutomationNext.Enums", "System.Reflection", "System.Runtime.InteropServices", "System.Activities.DynamicUpdate"}); System.Activities.Expressions.TextExpression.SetReferencesForImplementation(this, new List<System.Activities.Expressions.AssemblyReference>() {new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("System.Activities")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("Microsoft.VisualBasic")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("mscorlib")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("System.Data")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("System.Data.DataSetExtensions")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("System")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("System.Drawing")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("System.Core")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("System.Xml")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("System.Xml.Linq")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("PresentationFramework")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("WindowsBase")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("PresentationCore")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("System.Xaml")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("UiPath.System.Activities")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("UiPath.UiAutomation.Activities")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("UiPath.UIAutomationNext")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("System.Memory")}, new System.Activities.Expressions.AssemblyReference() {AssemblyName = new AssemblyName("UiPath.System.Activities.Design")}});
        this.Implementation = () => GetImplementation();
        System.Activities.Expressions.CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_32ba.SetCandidateStatus_Expressions(this));
    }
    
    private System.Activities.Activity GetImplementation()
    {
        this.IdRefDictionary = new Dictionary<object, string>(this.ConstructorIdRefDictionary);
        var currentDirectory = new System.Activities.Variable<System.String> { Name = "____currentDirectory____", Modifiers = System.Activities.VariableModifiers.None };

        var injectTarget = new UiPath.Core.Activities.Target {TimeoutMS = new System.Activities.InArgument<System.Int32>() {Expression = default(System.Activities.Activity<System.Int32>), EvaluationOrder = -1}, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>() {Expression = default(System.Activities.Activity<UiPath.Core.WaitForReady>), EvaluationOrder = -1}, Id = new Guid("e0e631ab-6a0e-45b1-9205-165bb339ce55")};
        var injectJsScript = new UiPath.Core.Activities.InjectJsScript {ScriptCode = new System.Activities.InArgument<System.String>() {Expression = new System.Activities.Expressions.Literal<System.String>() {Value = rm.GetString("rv26"), Result = default(System.Activities.OutArgument<System.String>), DisplayName = "Literal<String>"}, EvaluationOrder = -1}, InputParameter = default(System.Activities.InArgument<System.String>), ScriptOutput = new System.Activities.OutArgument<System.String>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>() {ExpressionText = "Origin", Result = default(System.Activities.OutArgument<System.Activities.Location<System.String>>), DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1}};
        ((UiPath.Core.Activities.TargetAsyncActivity<System.String>)injectJsScript).Target = injectTarget;
        ((UiPath.Core.Activities.ObsoleteTaskAsyncCodeActivity<System.String>)injectJsScript).ContinueOnError = default(System.Activities.InArgument<System.Boolean>);
        injectJsScript.DisplayName = "Inject Js Script";

        var navigateTo = new UiPath.Core.Activities.NavigateTo {Url = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(rm.GetString("rv29")))};
        ((UiPath.Core.Activities.BrowserActivity)navigateTo).Browser = default(System.Activities.InArgument<UiPath.Core.Browser>);
        ((UiPath.Core.Activities.ObsoleteTaskAsyncCodeActivity<System.Object>)navigateTo).ContinueOnError = default(System.Activities.InArgument<System.Boolean>);
        navigateTo.DisplayName = "Navigate To";

        var statusTarget = new UiPath.Core.Activities.Target {Selector = new System.Activities.InArgument<System.String>() {Expression = new System.Activities.Expressions.Literal<System.String>() {Value = "<webctrl id='courseStatus-input' tag='INPUT' />", Result = default(System.Activities.OutArgument<System.String>), DisplayName = "Literal<String>"}, EvaluationOrder = -1}, TimeoutMS = new System.Activities.InArgument<System.Int32>() {Expression = default(System.Activities.Activity<System.Int32>), EvaluationOrder = -1}, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>() {Expression = default(System.Activities.Activity<UiPath.Core.WaitForReady>), EvaluationOrder = -1}, InformativeScreenshot = "8dbb4ed316327d71dec19c1a48d7dc96", Id = new Guid("8ab6f0f6-d750-4f1b-adfc-b8efeca50e8e")};
        var getValue = new UiPath.Core.Activities.GetValue {Value = new System.Activities.OutArgument<System.String>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>() {ExpressionText = "OldStatus", Result = default(System.Activities.OutArgument<System.Activities.Location<System.String>>), DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1}};
        ((UiPath.Core.Activities.ElementActivity)getValue).ContinueOnError = default(System.Activities.InArgument<System.Boolean>);
        ((UiPath.Core.Activities.ElementActivity)getValue).Target = statusTarget;
        getValue.DisplayName = "Get Text 'INPUT  courseStatus-inp...'";

        var logMessage = new UiPath.Core.Activities.LogMessage {Message = new System.Activities.InArgument<System.Object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Object>(rm.GetString("rv35"))), Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel>() {Value = UiPath.Core.Activities.LogLevel.Info, Result = default(System.Activities.OutArgument<UiPath.Core.Activities.LogLevel>), DisplayName = "Literal<LogLevel>"}, EvaluationOrder = -1}, DisplayName = "Log Message"};

        var clickTarget = new UiPath.Core.Activities.Target {Selector = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(rm.GetString("rv44"))), TimeoutMS = new System.Activities.InArgument<System.Int32>() {Expression = default(System.Activities.Activity<System.Int32>), EvaluationOrder = -1}, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>() {Expression = default(System.Activities.Activity<UiPath.Core.WaitForReady>), EvaluationOrder = -1}, InformativeScreenshot = "c24fd3827372ec1aa33f4f087caa7139", Id = new Guid("caa2f200-dfe5-4b99-b7db-5ab2b9a90ad5")};
        var click = new UiPath.Core.Activities.Click {KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers>() {Value = UiPath.Core.Activities.KeyModifiers.None, Result = default(System.Activities.OutArgument<UiPath.Core.Activities.KeyModifiers>), DisplayName = "Literal<KeyModifiers>"}, EvaluationOrder = -1}, CursorPosition = new UiPath.Core.Activities.CursorPosition {OffsetX = new System.Activities.InArgument<System.Int32>() {Expression = default(System.Activities.Activity<System.Int32>), EvaluationOrder = -1}, OffsetY = new System.Activities.InArgument<System.Int32>() {Expression = default(System.Activities.Activity<System.Int32>), EvaluationOrder = -1}, Position = UiPath.Core.Position.Center}, SimulateClick = new System.Activities.InArgument<System.Boolean>() {Expression = new System.Activities.Expressions.Literal<System.Boolean>() {Value = true, Result = default(System.Activities.OutArgument<System.Boolean>), DisplayName = "Literal<Boolean>"}, EvaluationOrder = -1}, SendWindowMessages = default(System.Activities.InArgument<System.Boolean>), CursorMotionType = default(System.Activities.InArgument<UiPath.UIAutomationNext.Enums.CursorMotionType>), ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.ClickType>() {Value = UiPath.Core.ClickType.CLICK_SINGLE, Result = default(System.Activities.OutArgument<UiPath.Core.ClickType>), DisplayName = "Literal<ClickType>"}, EvaluationOrder = -1}, MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.MouseButton>() {Value = UiPath.Core.MouseButton.BTN_LEFT, Result = default(System.Activities.OutArgument<UiPath.Core.MouseButton>), DisplayName = "Literal<MouseButton>"}, EvaluationOrder = -1}, DelayMS = default(System.Activities.InArgument<System.Int32>), DelayBefore = default(System.Activities.InArgument<System.Int32>), AlterIfDisabled = default(System.Activities.InArgument<System.Boolean>)};
        ((UiPath.Core.Activities.TargetAsyncActivity)click).Target = clickTarget;
        ((UiPath.Core.Activities.ObsoleteTaskAsyncCodeActivity<System.Object>)click).ContinueOnError = default(System.Activities.InArgument<System.Boolean>);
        click.DisplayName = "Click 'DIV'";

        var messageBox = new UiPath.Core.Activities.MessageBox {Text = new System.Activities.InArgument<System.Object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Object>("\"save?\"")), Buttons = new System.Activities.InArgument<UiPath.Core.Activities.ButtonOptions>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.ButtonOptions>() {Value = UiPath.Core.Activities.ButtonOptions.YesNo, Result = default(System.Activities.OutArgument<UiPath.Core.Activities.ButtonOptions>), DisplayName = "Literal<ButtonOptions>"}, EvaluationOrder = -1}, Caption = default(System.Activities.InArgument<System.String>), TopMost = default(System.Activities.InArgument<System.Boolean>), ChosenButton = new System.Activities.OutArgument<System.String>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>() {ExpressionText = "ButtonChoice", Result = default(System.Activities.OutArgument<System.Activities.Location<System.String>>), DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1}, DisplayName = "Message Box"};

        var savedTarget = new UiPath.Core.Activities.Target {Selector = new System.Activities.InArgument<System.String>() {Expression = new System.Activities.Expressions.Literal<System.String>() {Value = "<webctrl aaname='Kandidat gemt.' tag='DIV' />", Result = default(System.Activities.OutArgument<System.String>), DisplayName = "Literal<String>"}, EvaluationOrder = -1}, TimeoutMS = new System.Activities.InArgument<System.Int32>() {Expression = new System.Activities.Expressions.Literal<System.Int32>() {Value = 30000, Result = default(System.Activities.OutArgument<System.Int32>), DisplayName = "Literal<Int32>"}, EvaluationOrder = -1}, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>() {Expression = default(System.Activities.Activity<UiPath.Core.WaitForReady>), EvaluationOrder = -1}, InformativeScreenshot = "d7b3d2361e3f32c1453f5927f4c6cf8e", Id = new Guid("cfc11765-b64d-4a2c-9c81-a239f3f8747a")};
        var elementExists = new UiPath.Core.Activities.UiElementExists {Exists = default(System.Activities.OutArgument<System.Boolean>)};
        ((UiPath.Core.Activities.TargetAsyncActivityWithResult<System.Boolean>)elementExists).Target = savedTarget;
        ((UiPath.Core.Activities.ObsoleteTaskAsyncCodeActivityWithResult<System.Boolean>)elementExists).ContinueOnError = default(System.Activities.InArgument<System.Boolean>);
        ((System.Activities.Activity<System.Boolean>)elementExists).Result = default(System.Activities.OutArgument<System.Boolean>);
        elementExists.DisplayName = "Element Exists 'DIV'";

        var browserBody = new System.Activities.Statements.Sequence {Variables = {new System.Activities.Variable<System.String> { Name = "Origin", Modifiers = System.Activities.VariableModifiers.None }, new System.Activities.Variable<System.String> { Name = "ButtonChoice", Modifiers = System.Activities.VariableModifiers.None }, new System.Activities.Variable<System.String> { Name = "OldStatus", Modifiers = System.Activities.VariableModifiers.None } }, Activities = {(System.Activities.Activity)Init(injectJsScript, "InjectJsScript_1"), (System.Activities.Activity)Init(navigateTo, "NavigateTo_1"), (System.Activities.Activity)Init(getValue, "GetValue_1"), (System.Activities.Activity)Init(logMessage, "LogMessage_1"), (System.Activities.Activity)Init(click, "Click_1"), (System.Activities.Activity)Init(messageBox, "MessageBox_1"), (System.Activities.Activity)Init(elementExists, "UiElementExists_2") }, DisplayName = "Do"};
        var contextTargetAction = new System.Activities.ActivityAction<System.Object> {Argument = new System.Activities.DelegateInArgument<System.Object>() {Name = "ContextTarget"}, DisplayName = "ActivityAction`1", Handler = (System.Activities.Activity)Init(browserBody, "Sequence_3")};

        var browserScope = new UiPath.Core.Activities.BrowserScope {Selector = new System.Activities.InArgument<System.String>() {Expression = new System.Activities.Expressions.Literal<System.String>() {Value = "<html app='Firefox.exe' url='*elvotix.example*' />", Result = default(System.Activities.OutArgument<System.String>), DisplayName = "Literal<String>"}, EvaluationOrder = -1}, BrowserType = new System.Activities.InArgument<UiPath.Core.BrowserType>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.BrowserType>() {Value = UiPath.Core.BrowserType.Firefox, Result = default(System.Activities.OutArgument<UiPath.Core.BrowserType>), DisplayName = "Literal<BrowserType>"}, EvaluationOrder = -1}, SearchScope = default(System.Activities.InArgument<UiPath.Core.Browser>), Browser = default(System.Activities.InArgument<UiPath.Core.Browser>), TimeoutMS = default(System.Activities.InArgument<System.Int32>), UiBrowser = default(System.Activities.OutArgument<UiPath.Core.Browser>), Reference = default(System.String), ContentHash = default(System.String)};
        ((UiPath.Core.Activities.ScopeActivity)browserScope).Body = contextTargetAction;
        ((UiPath.Core.Activities.ScopeActivity)browserScope).InformativeScreenshot = "60a9ce7a84ab26f441d70e4200ef94b8";
        ((UiPath.Core.Activities.ObsoleteAsyncNativeActivity)browserScope).ContinueOnError = default(System.Activities.InArgument<System.Boolean>);
        browserScope.DisplayName = "Attach Browser 'Calmelor Page'";

        return new System.Activities.Statements.Sequence {Variables = {currentDirectory }, Activities = {new System.Activities.Statements.TryCatch {Try = new System.Activities.Statements.Sequence {Activities = {new System.Activities.Statements.If {Condition = new System.Activities.InArgument<System.Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(rm.GetString("rv4"))), Then = new System.Activities.Statements.Sequence {Activities = {new System.Activities.Statements.Assign {To = new System.Activities.OutArgument<System.String>() {Expression = new System.Activities.Expressions.VariableReference<System.String>() {Variable = currentDirectory, Result = default(System.Activities.OutArgument<System.Activities.Location<System.String>>), DisplayName = "VariableReference<String>"}, EvaluationOrder = -1}, Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("System.Environment.CurrentDirectory")), DisplayName = "Assign"}, new System.Activities.Statements.Assign {To = new System.Activities.OutArgument<System.String>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>() {ExpressionText = "System.Environment.CurrentDirectory", Result = default(System.Activities.OutArgument<System.Activities.Location<System.String>>), DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1}, Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(rm.GetString("rv13"))), DisplayName = "Assign"} }, DisplayName = "Sequence"}, Else = default(System.Activities.Activity), DisplayName = "If"}, (System.Activities.Activity)Init(new System.Activities.Statements.Sequence {Activities = {(System.Activities.Activity)Init(browserScope, "BrowserScope_1") }, DisplayName = "ElvoTix_SetCandidateStatus"}, "Sequence_1") }, DisplayName = "Sequence"}, Catches = {new System.Activities.Statements.Catch<System.Exception> {Action = new System.Activities.ActivityAction<System.Exception> {Handler = new System.Activities.Statements.Sequence {Activities = {new System.Activities.Statements.If {Condition = new System.Activities.InArgument<System.Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(rm.GetString("rv4"))), Then = new System.Activities.Statements.Sequence {Activities = {new System.Activities.Statements.Assign {To = new System.Activities.OutArgument<System.String>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>() {ExpressionText = "System.Environment.CurrentDirectory", Result = default(System.Activities.OutArgument<System.Activities.Location<System.String>>), DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1}, Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("____currentDirectory____")), DisplayName = "Assign"} }, DisplayName = "Sequence"}, Else = default(System.Activities.Activity), DisplayName = "If"}, new System.Activities.Statements.Rethrow() {DisplayName = "Rethrow"} }, DisplayName = "Sequence"}, DisplayName = "ActivityAction`1"}} }, Finally = new System.Activities.Statements.If {Condition = new System.Activities.InArgument<System.Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(rm.GetString("rv4"))), Then = new System.Activities.Statements.Sequence {Activities = {new System.Activities.Statements.Assign {To = new System.Activities.OutArgument<System.String>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>() {ExpressionText = "System.Environment.CurrentDirectory", Result = default(System.Activities.OutArgument<System.Activities.Location<System.String>>), DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1}, Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("____currentDirectory____")), DisplayName = "Assign"} }, DisplayName = "Sequence"}, Else = default(System.Activities.Activity), DisplayName = "If"}, DisplayName = "TryCatch"} }, DisplayName = "Sequence" };
    }
    
    internal Dictionary<object, string> ConstructorIdRefDictionary { get; set; }
    
    private object InitFromConstructor(object node, string idRef)
    {
        this.ConstructorIdRefDictionary.Add(node, idRef);
        return node;
    }
    
    internal Dictionary<object, string> IdRefDictionary { get; set; }
    
    private object Init(object node, string idRef)
    {
        this.IdRefDictionary.Add(node, idRef);
        return node;
    }
}
}
#pragma warning restore
