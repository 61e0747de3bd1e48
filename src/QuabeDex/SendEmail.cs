/*
 * Builds a Windows Workflow activity that drives an already open browser through a web form to
 * send an email, with the activity tree created lazily by GetImplementation when the runtime asks
 * for it. The constructor sets default argument values, the namespaces and assembly references
 * that the Visual Basic expression texts need, and a compiled expression root. GetImplementation
 * wraps the browser steps in a TryCatch. Depending on a condition read from resources, that
 * TryCatch saves Environment.CurrentDirectory, switches it, and restores it on both the exception
 * path and the finally path. Every node that is built is registered in IdRefDictionary through
 * Init.
 */
using System;
using System.Activities;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Net.Mail;
using System.Activities.DynamicUpdate;
using System.Reflection;
using System.Resources;
using System.Runtime.InteropServices;
using System.Text;
using System.Xml.Serialization;
using System.Xml;

using System.Activities.Expressions;
using Microsoft.VisualBasic.Activities;
using System.Activities.Validation;
using System.Activities.XamlIntegration;
using System.Activities.Statements;

using UiPath.Core;
using UiPath.Core.Activities;

namespace QuabeDex
{
	[System.ComponentModel.Browsable(true)]
	[System.ComponentModel.Category("ElvoTix")]
	[System.ComponentModel.DisplayName("SendEmail")]
	[System.ComponentModel.Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
	public class SendEmail : System.Activities.Activity
	{
		/// <summary>
		/// This name is also used as expression text: CreateRestoreDirectoryIf reads the variable
		/// by this name, so it must match the Name given to the Variable in GetImplementation.
		/// </summary>
		private const string CurrentDirectoryVariableName = "____currentDirectory____";
		/// <summary>
		/// Used two ways: as a value expression that reads the directory when saving it, and as a
		/// VisualBasicReference that makes the directory an assignment target when switching or
		/// restoring it.
		/// </summary>
		private const string CurrentDirectoryExpression = "System.Environment.CurrentDirectory";

		[System.ComponentModel.Category("Input")]
		public InArgument<string> in_Template { get; set; }

		[System.ComponentModel.Category("Input")]
		public InArgument<string> in_Recipient { get; set; }

		/// <summary>
		/// GetImplementation reads selector strings and the condition and directory expressions
		/// from the assembly's "QuabeDex.SendEmail" resources by key, and GetString returns null
		/// for a key that is not present.
		/// </summary>
		private System.Resources.ResourceManager _rm = new System.Resources.ResourceManager("QuabeDex.SendEmail", typeof(SendEmail).Assembly);

		public SendEmail()
		{
			// Starts empty and serves as the base that GetImplementation copies on every build.
			ConstructorIdRefDictionary = new Dictionary<object, string>();
			in_Recipient = CreateLiteralArgument("Jane Doe", "Literal<String>");
			in_Template = CreateLiteralArgument("CRM - Statusmail til kunde (Email)", "Literal<String>");
			// These imports let the expression texts used later, such as "in_Recipient" and the
			// directory expressions, compile without fully qualified names.
			TextExpression.SetNamespacesForImplementation(this, new string[]
			{
				"System.Activities", "System.Activities.Statements", "System.Activities.Expressions", "System.Activities.Validation",
				"System.Activities.XamlIntegration", "Microsoft.VisualBasic", "Microsoft.VisualBasic.Activities", "System",
				"System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics", "System.Drawing",
				"System.IO", "System.Linq", "System.Net.Mail", "System.Xml", "System.Xml.Linq", "UiPath.Core",
				"UiPath.Core.Activities", "System.Windows.Markup", "System.Collections.ObjectModel",
				"System.Activities.DynamicUpdate", "System.Reflection", "System.Runtime.InteropServices",
				"System.ComponentModel", "System.Runtime.Serialization", "System.Xml.Serialization"
			});
			TextExpression.SetReferencesForImplementation(this, Array.ConvertAll(new string[]
			{
				"System.Activities", "Microsoft.VisualBasic", "mscorlib", "System.Data", "System.Data.DataSetExtensions",
				"System", "System.Drawing", "System.Core", "System.Xml", "System.Xml.Linq", "PresentationFramework",
				"WindowsBase", "PresentationCore", "System.Xaml", "UiPath.System.Activities",
				"UiPath.UiAutomation.Activities", "System.Memory", "UiPath.System.Activities.Design"
			}, name => new AssemblyReference { AssemblyName = new AssemblyName(name) }));
			// Assigning a delegate means the tree is only built when the workflow runtime requests
			// the implementation.
			Implementation = GetImplementation;
			CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_0977.SendEmail_Expressions(this));
		}

		private System.Activities.Activity GetImplementation()
		{
			// A fresh copy on each build keeps Init's Add from meeting keys left over from an
			// earlier build, and every node in that build is a new instance.
			IdRefDictionary = new Dictionary<object, string>(ConstructorIdRefDictionary);
			// One condition text controls both the directory switch and every restore, so a
			// restore is attempted only under the same condition that caused the switch.
			string restoreCondition = _rm.GetString("rv4");

			var currentDirectory = new Variable<string>
			{
				Name = CurrentDirectoryVariableName,
				Modifiers = VariableModifiers.None
			};

			var exceptionHandler = new Sequence { DisplayName = "Sequence" };
			// The directory is restored before Rethrow, and Rethrow passes the original exception
			// on to the caller unchanged.
			exceptionHandler.Activities.Add(CreateRestoreDirectoryIf(restoreCondition));
			exceptionHandler.Activities.Add(new Rethrow { DisplayName = "Rethrow" });
			var catchException = new Catch<Exception>
			{
				Action = new ActivityAction<Exception>
				{
					Handler = exceptionHandler,
					DisplayName = "ActivityAction`1"
				}
			};

			// Order matters because each click opens the panel or control that the next selector
			// targets: the communication section, then add, then the company entry, then the email
			// tab, and then the recipient field.
			var steps = new Sequence { DisplayName = "Do" };
			steps.Activities.Add(CreateClick(CreateTarget(_rm.GetString("rv29"), "43ccdb8549abb82b2a3f93f1732941ed", "2cf55208-1795-41e6-b655-2061c145db80"), "Click 'Kommunikation'", "Click_2"));
			steps.Activities.Add(CreateClick(CreateTarget("<webctrl parentid='add' tag='DIV' />", "665afa16aedc652167bdecb1f9625963", "12f451be-68d7-41d1-a142-ac8b502e11d6"), "Click 'Tilføj'", "Click_3"));
			steps.Activities.Add(CreateClick(CreateTarget(_rm.GetString("rv39"), "ce50b329b9f222a5fe32a9668e173b0f", "fbe2f29b-ca1e-4999-92d2-5a1ad53041dc"), "Click 'Virksomhed'", "Click_4"));
			steps.Activities.Add(CreateClick(CreateTarget(_rm.GetString("rv44"), "5225d2dc6da3ea6c6c34950893fd4b82", "8424bdbd-2957-4f9c-bffb-e52f0d1a9c57"), "Click 'E-Mail tab'", "Click_5"));

			// The text comes from the in_Recipient argument, which is evaluated as a Visual Basic
			// expression when the activity runs.
			var setRecipient = new SetValue
			{
				Text = new InArgument<string>(new VisualBasicValue<string>("in_Recipient")),
				DelayBefore = null,
				DelayAfter = null,
				AlterIfDisabled = null,
				ContinueOnError = null,
				Target = CreateTarget(_rm.GetString("rv49"), "46a8465e7ad9c9147524cb7677fe4d97", "3849e25d-5df4-4cde-87cd-2f8de0de6de2"),
				DisplayName = "Set Text 'Recipient'"
			};
			steps.Activities.Add((SetValue)Init(setRecipient, "SetValue_1"));

			// CheckType.Check sets the target to the checked state instead of toggling it.
			var checkRecipient = new Check
			{
				Action = CreateLiteralArgument(UiPath.Core.Activities.CheckType.Check, "Literal<CheckType>"),
				DelayBefore = null,
				DelayAfter = null,
				AlterIfDisabled = null,
				ContinueOnError = null,
				Target = CreateTarget(_rm.GetString("rv54"), "ebc0fd2673150c8bda8fd6c8e3cf459e", "21574ae5-1b3d-4ac7-813d-43bfc439826f"),
				DisplayName = "Check 'Recipient'"
			};
			steps.Activities.Add((Check)Init(checkRecipient, "Check_1"));

			// The template input is opened first and an entry is then chosen from its list, after
			// which Send is clicked.
			steps.Activities.Add(CreateClick(CreateTarget("<webctrl id='mail_sTemplate-input' tag='INPUT' />", "0210f3a538ba6cd0834d066fa27663be", "3261d492-b968-442b-a2d1-2155e5535626"), "Click 'Template'", "Click_7"));
			steps.Activities.Add(CreateClick(CreateTarget(_rm.GetString("rv64"), "6d645c2d9fa8127d40cded3f62513aaa", "fc79210a-ae02-4947-bb1d-345f9204c59d"), "Click 'Template name'", "Click_8"));
			steps.Activities.Add(CreateClick(CreateTarget("<webctrl parentid='bMSend' tag='DIV' />", "410189d4776d79994e160f033db8cdac", "77ad9d84-26b0-4262-b22e-ad3282a0203f"), "Click 'Send'", "Click_9"));

			// This fixed 3-second pause sits between Send and closing the modal dialog.
			var delay = new System.Activities.Statements.Delay
			{
				Duration = CreateLiteralArgument(TimeSpan.FromSeconds(3), "Literal<TimeSpan>"),
				DisplayName = "Delay"
			};
			steps.Activities.Add((System.Activities.Statements.Delay)Init(delay, "Delay_3"));

			steps.Activities.Add(CreateClick(CreateTarget("<webctrl tag='IMG' />", "f5114b37fc0d5b8f52ed15b47f8729ce", "7078561e-51de-425f-85ce-9de0b36a744a"), "Click 'Close add modal'", "Click_10"));

			// The child steps receive the attached browser as ContextTarget, so their selectors
			// are resolved inside that browser.
			var browserBody = new ActivityAction<object>
			{
				Argument = new DelegateInArgument<object> { Name = "ContextTarget" },
				Handler = (Sequence)Init(steps, "Sequence_2"),
				DisplayName = "ActivityAction`1"
			};

			// This step attaches to an existing browser window whose selector matches the wildcard
			// url, and all the clicks run inside it.
			var browserScope = new BrowserScope
			{
				Selector = CreateLiteralArgument("<html app='Firefox.exe' url='*elvotix.example*' />", "Literal<String>"),
				BrowserType = CreateLiteralArgument(UiPath.Core.BrowserType.Firefox, "Literal<BrowserType>"),
				SearchScope = null,
				Browser = null,
				TimeoutMS = null,
				UiBrowser = null,
				Reference = null,
				ContentHash = null,
				Body = browserBody,
				InformativeScreenshot = "8239c7c5263c99ecb233d4c99990a433",
				ContinueOnError = null,
				DisplayName = "Attach Browser 'chrome.exe Calmelor'"
			};

			var workflow = new Sequence { DisplayName = "ElvoTix_SendEmail" };
			workflow.Activities.Add(CreateLogMessage("\"Start - ElvoTix_SendEmail\"", "LogMessage_1"));
			workflow.Activities.Add((BrowserScope)Init(browserScope, "BrowserScope_1"));
			workflow.Activities.Add(CreateLogMessage("\"End - ElvoTix_SendEmail\"", "LogMessage_2"));

			var switchDirectory = new Sequence { DisplayName = "Sequence" };
			// The current directory is saved into the root-scoped variable before it is changed,
			// so both restore paths can read it back.
			switchDirectory.Activities.Add(CreateAssign(new OutArgument<string>
			{
				Expression = new VariableReference<string>
				{
					Variable = currentDirectory,
					DisplayName = "VariableReference<String>"
				},
				EvaluationOrder = -1
			}, CurrentDirectoryExpression));
			// After saving the old value, the directory is set to the expression text stored under
			// resource key rv13.
			switchDirectory.Activities.Add(CreateAssign(CreateCurrentDirectoryReference(), _rm.GetString("rv13")));

			var trySequence = new Sequence { DisplayName = "Sequence" };
			trySequence.Activities.Add(new If
			{
				Condition = new InArgument<bool>(new VisualBasicValue<bool>(restoreCondition)),
				Then = switchDirectory,
				DisplayName = "If"
			});
			// The logged browser workflow runs only after the optional directory switch has
			// finished.
			trySequence.Activities.Add((Sequence)Init(workflow, "Sequence_1"));

			// The finally path restores the directory after success as well. When an exception
			// occurs, the catch path restores it first and then rethrows.
			var tryCatch = new TryCatch
			{
				Try = trySequence,
				Finally = CreateRestoreDirectoryIf(restoreCondition),
				DisplayName = "TryCatch"
			};
			tryCatch.Catches.Add(catchException);

			var root = new Sequence { DisplayName = "Sequence" };
			// The variable is declared on the outermost sequence so the try body, the catch
			// handler and the finally path can all reach it.
			root.Variables.Add(currentDirectory);
			root.Activities.Add(tryCatch);
			return root;
		}

		/// <summary>
		/// Wraps a fixed value in a Literal expression; for example, CreateLiteralArgument(true,
		/// "Literal&lt;Boolean&gt;") yields an InArgument&lt;bool&gt; that always evaluates to
		/// true.
		/// </summary>
		private static InArgument<T> CreateLiteralArgument<T>(T value, string displayName)
		{
			return new InArgument<T>
			{
				Expression = new Literal<T> { Value = value, DisplayName = displayName },
				EvaluationOrder = -1
			};
		}

		/// <summary>
		/// Gives an argument with no expression attached, so no value is computed for that
		/// property.
		/// </summary>
		private static InArgument<T> CreateEmptyArgument<T>()
		{
			return new InArgument<T> { Expression = null, EvaluationOrder = -1 };
		}

		private static OutArgument<string> CreateCurrentDirectoryReference()
		{
			return new OutArgument<string>
			{
				Expression = new VisualBasicReference<string>
				{
					ExpressionText = CurrentDirectoryExpression,
					DisplayName = "VisualBasicReference<String>"
				},
				EvaluationOrder = -1
			};
		}

		private static System.Activities.Statements.Assign CreateAssign(OutArgument<string> to, string valueExpression)
		{
			return new System.Activities.Statements.Assign
			{
				To = to,
				Value = new InArgument<string>(new VisualBasicValue<string>(valueExpression)),
				DisplayName = "Assign"
			};
		}

		/// <summary>
		/// Builds a guarded assignment that copies the saved variable back into
		/// Environment.CurrentDirectory. It is used once in the catch handler and once as the
		/// finally block, each time with its own new instance.
		/// </summary>
		private static If CreateRestoreDirectoryIf(string condition)
		{
			var restore = new Sequence { DisplayName = "Sequence" };
			restore.Activities.Add(CreateAssign(CreateCurrentDirectoryReference(), CurrentDirectoryVariableName));
			return new If
			{
				Condition = new InArgument<bool>(new VisualBasicValue<bool>(condition)),
				Then = restore,
				DisplayName = "If"
			};
		}

		/// <summary>
		/// Clicks aim at the center of the target, and the offsets are left without expressions.
		/// </summary>
		private static UiPath.Core.Activities.CursorPosition CreateCursorPosition()
		{
			return new UiPath.Core.Activities.CursorPosition
			{
				OffsetX = CreateEmptyArgument<int>(),
				OffsetY = CreateEmptyArgument<int>(),
				Position = UiPath.Core.Position.Center
			};
		}

		/// <summary>
		/// new Guid(id) throws FormatException if id is not a well-formed GUID string.
		/// </summary>
		private static UiPath.Core.Activities.Target CreateTarget(string selector, string informativeScreenshot, string id)
		{
			return new UiPath.Core.Activities.Target
			{
				Selector = CreateLiteralArgument(selector, "Literal<String>"),
				TimeoutMS = CreateEmptyArgument<int>(),
				WaitForReady = CreateEmptyArgument<UiPath.Core.WaitForReady>(),
				InformativeScreenshot = informativeScreenshot,
				Id = new Guid(id)
			};
		}

		/// <summary>
		/// Produces a single simulated left click with no modifier keys, aimed at the target
		/// center, and registers it under idRef.
		/// </summary>
		private UiPath.Core.Activities.Click CreateClick(UiPath.Core.Activities.Target target, string displayName, string idRef)
		{
			var click = new UiPath.Core.Activities.Click
			{
				KeyModifiers = CreateLiteralArgument(UiPath.Core.Activities.KeyModifiers.None, "Literal<KeyModifiers>"),
				CursorPosition = CreateCursorPosition(),
				SimulateClick = CreateLiteralArgument(true, "Literal<Boolean>"),
				SendWindowMessages = null,
				CursorMotionType = null,
				ClickType = CreateLiteralArgument(UiPath.Core.ClickType.CLICK_SINGLE, "Literal<ClickType>"),
				MouseButton = CreateLiteralArgument(UiPath.Core.MouseButton.BTN_LEFT, "Literal<MouseButton>"),
				DelayMS = null,
				DelayBefore = null,
				AlterIfDisabled = null,
				Target = target,
				ContinueOnError = null,
				DisplayName = displayName
			};
			return (UiPath.Core.Activities.Click)Init(click, idRef);
		}

		/// <summary>
		/// messageExpression is Visual Basic source and not plain text, which is why callers pass a
		/// string literal that contains its own double quotes.
		/// </summary>
		private LogMessage CreateLogMessage(string messageExpression, string idRef)
		{
			var logMessage = new LogMessage
			{
				Message = new InArgument<object>(new VisualBasicValue<object>(messageExpression)),
				Level = CreateLiteralArgument(UiPath.Core.Activities.LogLevel.Info, "Literal<LogLevel>"),
				DisplayName = "Log Message"
			};
			return (LogMessage)Init(logMessage, idRef);
		}

		/// <summary>
		/// Holds the node-to-id entries set up at construction, and GetImplementation copies it.
		/// </summary>
		internal Dictionary<object, string> ConstructorIdRefDictionary { get; set; }

		/// <summary>
		/// Maps each built node to its id string for the current build, and it is replaced on every
		/// call to GetImplementation.
		/// </summary>
		internal Dictionary<object, string> IdRefDictionary { get; set; }

		/// <summary>
		/// Returns the node unchanged so calls can be inlined with a cast. Dictionary.Add throws
		/// ArgumentException if the same node is registered twice within one build.
		/// </summary>
		private object Init(object node, string idRef)
		{
			IdRefDictionary.Add(node, idRef);
			return node;
		}
	}
}
