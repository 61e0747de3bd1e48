/*
 * Defines a workflow activity that sets a task's status through browser automation and restores
 * the process working directory afterwards. The constructor gives `in_Status` a default value and
 * registers the namespaces, assemblies and compiled-expression root that the Visual Basic
 * expressions need. It then points `Implementation` at `GetImplementation`, which builds a fresh
 * activity tree each time it is called. That tree saves the working directory into a variable and
 * may change it, both under a condition read from resources. It then attaches to a browser, clicks
 * through a page, logs the requested status and clicks save. Both the catch and the finally paths
 * restore the saved directory under the same condition. `Init` records each named node with its id
 * in `IdRefDictionary` as the tree is built.
 */
using System;
using System.Activities;
using System.Activities.Expressions;
using System.Activities.Statements;
using System.Collections.Generic;
using System.ComponentModel;
using Microsoft.VisualBasic.Activities;
using UiPath.Core;
using UiPath.Core.Activities;
using UiPath.UIAutomationNext.Enums;

namespace QuabeDex
{
	/// <summary>
	/// These attributes control how the activity appears in a designer's toolbox and property grid;
	/// the description value is kept exactly as it stands.
	/// </summary>
	[Browsable(true)]
	[Category("ElvoTix")]
	[DisplayName("SetTaskStatus")]
	[Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
	public class SetTaskStatus : System.Activities.Activity
	{
		
		/// <summary>
		/// Status text supplied by the caller. In the shown tree it is referenced by name only in
		/// the log message's Visual Basic expression; the click selectors are literals, so this
		/// value does not feed into them.
		/// </summary>
		[Category("Input")]
		public InArgument<string> in_Status { get; set; }

		/// <summary>
		/// Looks up the selector strings and Visual Basic expression texts by key from the
		/// assembly's embedded resources named after this class. A missing key makes GetString
		/// return null, which would leave a selector or expression empty.
		/// </summary>
		private System.Resources.ResourceManager resources = new System.Resources.ResourceManager("QuabeDex.SetTaskStatus", typeof(SetTaskStatus).Assembly);

		/// <summary>
		/// Runs once per instance and only prepares metadata. No activities execute here, and the
		/// tree itself is built lazily when the runtime calls `Implementation`.
		/// </summary>
		public SetTaskStatus()
		{
			// Must exist before GetImplementation runs, because that method copies it into
			// `IdRefDictionary`; leaving it null would make the copy throw.
			ConstructorIdRefDictionary = new Dictionary<object, string>();

							// Default status used when the caller does not bind `in_Status`. It is
							// wrapped in a Literal so the runtime can evaluate it without any
							// Visual Basic compilation.
							string localValue = "Gennemført rekruttering - RPA opfølgning";
						string localdisplayName = "Literal<String>";
						
							// Setting the argument here makes the default part of the activity
							// definition, so a caller's binding replaces the whole InArgument
							// rather than changing this literal.
							this.in_Status = new InArgument<string>
		{
			Expression = (Literal<string>)new Literal<string>() { DisplayName = localdisplayName, Value = localValue}, 
			EvaluationOrder = -1
		};

		// The Visual Basic expressions in the tree, such as the log message and the
		// resource-loaded conditions, are resolved against these imports, so any type they name
		// must be reachable from one of these namespaces.
		TextExpression.SetNamespacesForImplementation(this, new string[]{"System.Activities", "System.Activities.Statements", "System.Activities.Expressions", "System.Activities.Validation", "System.Activities.XamlIntegration", "Microsoft.VisualBasic", "Microsoft.VisualBasic.Activities", "System", "System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics", "System.Drawing", "System.IO", "System.Linq", "System.Net.Mail", "System.Xml", "System.Xml.Linq", "UiPath.Core", "UiPath.Core.Activities", "System.Windows.Markup", "System.Collections.ObjectModel", "System.Activities.DynamicUpdate", "UiPath.UIAutomationNext.Enums"});
		// Assemblies the expression compiler may load types from. Removing an entry that an
		// expression depends on turns into an expression resolution error when the workflow is
		// prepared.
		TextExpression.SetReferencesForImplementation(this, new AssemblyReference[]{new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.Activities")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("Microsoft.VisualBasic")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("mscorlib")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.Data")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.Data.DataSetExtensions")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.Drawing")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.Core")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.Xml")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.Xml.Linq")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("PresentationFramework")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("WindowsBase")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("PresentationCore")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.Xaml")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("UiPath.UiAutomation.Activities")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.Memory")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities.Design")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.ValueTuple")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("UiPath.Excel")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("Microsoft.Bcl.AsyncInterfaces")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("UiPath.OCR.Activities.Design")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationCore")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.ComponentModel.Composition")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("System.ServiceModel")},new AssemblyReference{ AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationNext")}});
		// Assigns a method group, so every request for the implementation calls GetImplementation
		// again and gets new node instances.
		Implementation = GetImplementation;
		
			// Registers the generated expressions class as the compiled root, so the Visual Basic
			// texts in the tree can be matched to precompiled code instead of being compiled at
			// run time.
			CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new QuabeDex.SetTaskStatus_Expressions((System.Activities.Activity)this));
		
		}
		/// <summary>
		/// Builds the full activity tree. A sequence owns the saved-directory variable and wraps a
		/// TryCatch; the Try holds the directory switch, the logging and the browser scope, while
		/// the catch and finally restore the directory.
		/// </summary>
		private System.Activities.Activity GetImplementation()
		{
			// Starts each build from a copy of the constructor's entries. Because every call
			// creates new nodes, the Add calls in Init never meet a key left over from an earlier
			// build.
			IdRefDictionary = new Dictionary<object, string>(ConstructorIdRefDictionary);
			
			// Holds the working directory captured before the conditional switch. The catch and
			// finally branches refer to it through the Visual Basic text
			// `____currentDirectory____`, so renaming it requires changing those expression
			// strings too.
			var variable__currentDirectory__= new Variable<System.String>
			{
				Name = (string)"____currentDirectory____",
				Modifiers = VariableModifiers.None
			};
			
			// Body run inside the attached browser. It clicks 'Stamkort', logs the status, opens
			// the status dropdown, picks an entry and clicks save, in that order, and each click
			// waits on the element found by its selector. All four clicks are simulated, single,
			// left-button and aimed at the element centre; the second and third clicks take their
			// selectors from resource keys rv35 and rv40.
			var browserBody = new ActivityAction<object>
			{
				Argument = new DelegateInArgument<object>{ Name = @"ContextTarget"},
				DisplayName = @"ActivityAction`1",
				Handler = (Sequence)Init(new Sequence
				{
					Activities =
					{
						(Click)Init(new Click
						{
							KeyModifiers = new InArgument<KeyModifiers>()
							{
								Expression = (Literal<KeyModifiers>)new Literal<KeyModifiers>() { DisplayName = @"Literal<KeyModifiers>", Value = KeyModifiers.None}
							},
							CursorPosition = new CursorPosition
							{
								OffsetX = new InArgument<System.Int32>(),
								OffsetY = new InArgument<System.Int32>(),
								Position = UiPath.Core.Position.Center,
							},
							SimulateClick = new InArgument<System.Boolean>()
							{
								Expression = (Literal<System.Boolean>)new Literal<System.Boolean>() { DisplayName = @"Literal<Boolean>", Value = true}
							},
							SendWindowMessages = (InArgument<System.Boolean>)null,
							CursorMotionType = (InArgument<CursorMotionType>)null,
							Target = new UiPath.Core.Activities.Target
							{
								Selector = new InArgument<System.String>()
								{
									Expression = (Literal<System.String>)new Literal<System.String>() { DisplayName = @"Literal<String>", Value = @"<webctrl aaname='Stamkort' tag='A' />"}
								},
								TimeoutMS = new InArgument<System.Int32>(),
								WaitForReady = new InArgument<UiPath.Core.WaitForReady>(),
								InformativeScreenshot = "bda152cae20646e36c703b7ab4724f17",
								Id = (System.Guid)System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom("390d85f5-9f16-4b44-8cc4-6a4fb37f1e41")
							},
							ClickType = new InArgument<ClickType>()
							{
								Expression = (Literal<ClickType>)new Literal<ClickType>() { DisplayName = @"Literal<ClickType>", Value = ClickType.CLICK_SINGLE}
							},
							MouseButton = new InArgument<MouseButton>()
							{
								Expression = (Literal<MouseButton>)new Literal<MouseButton>() { DisplayName = @"Literal<MouseButton>", Value = MouseButton.BTN_LEFT}
							},
							DelayMS = (InArgument<System.Int32>)null,
							DelayBefore = (InArgument<System.Int32>)null,
							AlterIfDisabled = (InArgument<System.Boolean>)null,
							ContinueOnError = (InArgument<System.Boolean>)null,
							DisplayName = @"Click 'Stamkort'"
						}, "Click_4"),
						(LogMessage)Init(new UiPath.Core.Activities.LogMessage
						{
							Message = new InArgument<Object>()
							{
								Expression = new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Object>(@"""Setting task status to: ""+in_Status")
							},
							Level = new InArgument<LogLevel>()
							{
								Expression = (Literal<LogLevel>)new Literal<LogLevel>() { DisplayName = @"Literal<LogLevel>", Value = LogLevel.Info}
							},
							DisplayName = @"Log Message"
						}, "LogMessage_3"),
						(Click)Init(new Click
						{
							KeyModifiers = new InArgument<KeyModifiers>()
							{
								Expression = (Literal<KeyModifiers>)new Literal<KeyModifiers>() { DisplayName = @"Literal<KeyModifiers>", Value = KeyModifiers.None}
							},
							CursorPosition = new CursorPosition
							{
								OffsetX = new InArgument<System.Int32>(),
								OffsetY = new InArgument<System.Int32>(),
								Position = UiPath.Core.Position.Center,
							},
							SimulateClick = new InArgument<System.Boolean>()
							{
								Expression = (Literal<System.Boolean>)new Literal<System.Boolean>() { DisplayName = @"Literal<Boolean>", Value = true}
							},
							SendWindowMessages = (InArgument<System.Boolean>)null,
							CursorMotionType = (InArgument<CursorMotionType>)null,
							Target = new UiPath.Core.Activities.Target
							{
								Selector = new InArgument<System.String>()
								{
									Expression = (Literal<System.String>)new Literal<System.String>() { DisplayName = @"Literal<String>", Value = resources.GetString("rv35")}
								},
								TimeoutMS = new InArgument<System.Int32>(),
								WaitForReady = new InArgument<UiPath.Core.WaitForReady>(),
								InformativeScreenshot = "91db95b82254b04313449655e10c3b6b",
								Id = (System.Guid)System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom("7880d73e-f2b0-4c42-a9b0-1f2b2af4f085")
							},
							ClickType = new InArgument<ClickType>()
							{
								Expression = (Literal<ClickType>)new Literal<ClickType>() { DisplayName = @"Literal<ClickType>", Value = ClickType.CLICK_SINGLE}
							},
							MouseButton = new InArgument<MouseButton>()
							{
								Expression = (Literal<MouseButton>)new Literal<MouseButton>() { DisplayName = @"Literal<MouseButton>", Value = MouseButton.BTN_LEFT}
							},
							DelayMS = (InArgument<System.Int32>)null,
							DelayBefore = (InArgument<System.Int32>)null,
							AlterIfDisabled = (InArgument<System.Boolean>)null,
							ContinueOnError = (InArgument<System.Boolean>)null,
							DisplayName = @"Click 'Status dropdown'"
						}, "Click_6"),
						(Click)Init(new Click
						{
							KeyModifiers = new InArgument<KeyModifiers>()
							{
								Expression = (Literal<KeyModifiers>)new Literal<KeyModifiers>() { DisplayName = @"Literal<KeyModifiers>", Value = KeyModifiers.None}
							},
							CursorPosition = new CursorPosition
							{
								OffsetX = new InArgument<System.Int32>(),
								OffsetY = new InArgument<System.Int32>(),
								Position = UiPath.Core.Position.Center,
							},
							SimulateClick = new InArgument<System.Boolean>()
							{
								Expression = (Literal<System.Boolean>)new Literal<System.Boolean>() { DisplayName = @"Literal<Boolean>", Value = true}
							},
							SendWindowMessages = (InArgument<System.Boolean>)null,
							CursorMotionType = (InArgument<CursorMotionType>)null,
							Target = new UiPath.Core.Activities.Target
							{
								Selector = new InArgument<System.String>()
								{
									Expression = (Literal<System.String>)new Literal<System.String>() { DisplayName = @"Literal<String>", Value = resources.GetString("rv40")}
								},
								TimeoutMS = new InArgument<System.Int32>(),
								WaitForReady = new InArgument<UiPath.Core.WaitForReady>(),
								InformativeScreenshot = "fb88601a3ad5ee95204c70277d1d80c4",
								Id = (System.Guid)System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom("7880d73e-f2b0-4c42-a9b0-1f2b2af4f085")
							},
							ClickType = new InArgument<ClickType>()
							{
								Expression = (Literal<ClickType>)new Literal<ClickType>() { DisplayName = @"Literal<ClickType>", Value = ClickType.CLICK_SINGLE}
							},
							MouseButton = new InArgument<MouseButton>()
							{
								Expression = (Literal<MouseButton>)new Literal<MouseButton>() { DisplayName = @"Literal<MouseButton>", Value = MouseButton.BTN_LEFT}
							},
							DelayMS = (InArgument<System.Int32>)null,
							DelayBefore = (InArgument<System.Int32>)null,
							AlterIfDisabled = (InArgument<System.Boolean>)null,
							ContinueOnError = (InArgument<System.Boolean>)null,
							DisplayName = @"Click 'status'"
						}, "Click_7"),
						(Click)Init(new Click
						{
							KeyModifiers = new InArgument<KeyModifiers>()
							{
								Expression = (Literal<KeyModifiers>)new Literal<KeyModifiers>() { DisplayName = @"Literal<KeyModifiers>", Value = KeyModifiers.None}
							},
							CursorPosition = new CursorPosition
							{
								OffsetX = new InArgument<System.Int32>(),
								OffsetY = new InArgument<System.Int32>(),
								Position = UiPath.Core.Position.Center,
							},
							SimulateClick = new InArgument<System.Boolean>()
							{
								Expression = (Literal<System.Boolean>)new Literal<System.Boolean>() { DisplayName = @"Literal<Boolean>", Value = true}
							},
							SendWindowMessages = (InArgument<System.Boolean>)null,
							CursorMotionType = (InArgument<CursorMotionType>)null,
							Target = new UiPath.Core.Activities.Target
							{
								Selector = new InArgument<System.String>()
								{
									Expression = (Literal<System.String>)new Literal<System.String>() { DisplayName = @"Literal<String>", Value = @"<webctrl parentid='submit' tag='DIV' />"}
								},
								TimeoutMS = new InArgument<System.Int32>(),
								WaitForReady = new InArgument<UiPath.Core.WaitForReady>(),
								InformativeScreenshot = "a713b6324df6d0438c0571177c0b71f4",
								Id = (System.Guid)System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom("7880d73e-f2b0-4c42-a9b0-1f2b2af4f085")
							},
							ClickType = new InArgument<ClickType>()
							{
								Expression = (Literal<ClickType>)new Literal<ClickType>() { DisplayName = @"Literal<ClickType>", Value = ClickType.CLICK_SINGLE}
							},
							MouseButton = new InArgument<MouseButton>()
							{
								Expression = (Literal<MouseButton>)new Literal<MouseButton>() { DisplayName = @"Literal<MouseButton>", Value = MouseButton.BTN_LEFT}
							},
							DelayMS = (InArgument<System.Int32>)null,
							DelayBefore = (InArgument<System.Int32>)null,
							AlterIfDisabled = (InArgument<System.Boolean>)null,
							ContinueOnError = (InArgument<System.Boolean>)null,
							DisplayName = @"Click 'Save'"
						}, "Click_8")
					},
					DisplayName = @"Do"
				}, "Sequence_2")
			};
			
			// Keeps the directory change from leaking out of the activity. On success the finally
			// branch restores it; on any Exception the catch restores it and rethrows, and the
			// finally then runs as well, so the restore happens twice on the failure path.
			var tryCatch_1 = new TryCatch
			{
				Catches =
				{
					new Catch<Exception>
					{
						// The handler does not swallow errors: after the conditional restore,
						// Rethrow passes the original exception on to the caller unchanged.
						Action = new ActivityAction<Exception>
						{
							Handler = new Sequence
							{
								Activities =
								{
									new If
									{
										// Same resource key rv4 as the Try and finally conditions,
										// so the save and the restores are all governed by one
										// expression. If the expression can change value during
										// the run, a restore could be skipped or run without a
										// save.
										Condition = new InArgument<Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<Boolean>(resources.GetString("rv4"))),
										Then = new Sequence
										{
											Activities =
											{
												new Assign
												{
													// Writes back through a Visual Basic reference to
													// the Environment.CurrentDirectory property. The
													// value side names the variable declared on the
													// outer sequence, which is still in scope here
													// because that sequence encloses the whole TryCatch.
													To = new OutArgument<System.String>()
													{
														Expression = new VisualBasicReference<System.String>{DisplayName = @"VisualBasicReference<String>", ExpressionText = "System.Environment.CurrentDirectory"}
													},
													Value = new InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"____currentDirectory____")),
													DisplayName = @"Assign"
												}
											},
											DisplayName = @"Sequence"
										},
										Else = (System.Activities.Activity)null,
										DisplayName = @"If"
									},
									new Rethrow
									{
										DisplayName = @"Rethrow"
									}
								},
								DisplayName = @"Sequence"
							},
							DisplayName = @"ActivityAction`1"
						}
					}
				},
				DisplayName = @"TryCatch",
				Try = new Sequence
				{
					Activities =
					{
						new If
						{
							// When rv4 evaluates to false, no directory is saved or changed, and
							// the matching restores are skipped as well.
							Condition = new InArgument<Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<Boolean>(resources.GetString("rv4"))),
							Then = new Sequence
							{
								Activities =
								{
									new Assign
									{
										// The save must come before the next Assign; reversing the
										// two would capture the new directory instead of the
										// original one.
										To = new OutArgument<System.String>()
										{
											Expression = new VariableReference<System.String>{Variable = variable__currentDirectory__, DisplayName = @"VariableReference<String>"}
										},
										Value = new InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"System.Environment.CurrentDirectory")),
										DisplayName = @"Assign"
									},
									new Assign
									{
										To = new OutArgument<System.String>()
										{
											Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>{DisplayName = @"VisualBasicReference<String>", ExpressionText = "System.Environment.CurrentDirectory"}
										},
										Value = new InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(resources.GetString("rv13"))),
										DisplayName = @"Assign"
									}
								},
								DisplayName = @"Sequence"
							},
							Else = (System.Activities.Activity)null,
							DisplayName = @"If"
						},
						(Sequence)Init(new Sequence
						{
							Activities =
							{
								(LogMessage)Init(new LogMessage
								{
									Message = new InArgument<Object>()
									{
										Expression = new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Object>(@"""Start - ElvoTix_SetTaskStatus""")
									},
									Level = new InArgument<LogLevel>()
									{
										Expression = (Literal<LogLevel>)new Literal<LogLevel>() { DisplayName = @"Literal<LogLevel>", Value = LogLevel.Info}
									},
									DisplayName = @"Log Message"
								}, "LogMessage_1"),
								(BrowserScope)Init(new BrowserScope
								{
									Selector = new InArgument<System.String>()
									{
										Expression = (Literal<System.String>)new Literal<System.String>() { DisplayName = @"Literal<String>", Value = @"<html app='Firefox.exe' url='*elvotix.example*' />"}
									},
									BrowserType = new InArgument<BrowserType>()
									{
										Expression = (Literal<BrowserType>)new Literal<BrowserType>() { DisplayName = @"Literal<BrowserType>", Value = BrowserType.Firefox}
									},
									SearchScope = (InArgument<UiPath.Core.Browser>)null,
									Browser = (InArgument<UiPath.Core.Browser>)null,
									TimeoutMS = (InArgument<System.Int32>)null,
									UiBrowser = (OutArgument<UiPath.Core.Browser>)null,
									Reference = (string)null,
									ContentHash = (string)null,
									Body = browserBody,
									InformativeScreenshot = @"e5fe9c99ac0efc5974adc147819b09ea",
									ContinueOnError = (InArgument<System.Boolean>)null,
									DisplayName = @"Attach Browser 'chrome.exe Calmelor'"
								}, "BrowserScope_1"),
								(LogMessage)Init(new LogMessage
								{
									Message = new InArgument<Object>()
									{
										Expression = new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Object>(@"""End - ElvoTix_SetTaskStatus""")
									},
									Level = new InArgument<LogLevel>()
									{
										Expression = (Literal<LogLevel>)new Literal<LogLevel>() { DisplayName = @"Literal<LogLevel>", Value = LogLevel.Info}
									},
									DisplayName = @"Log Message"
								}, "LogMessage_2")
							},
							DisplayName = @"ElvoTix_SetTaskStatus"
						}, "Sequence_1")
					},
					DisplayName = @"Sequence"
				},
				Finally = new If
				{
					Condition = new InArgument<Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<Boolean>(resources.GetString("rv4"))),
					Then = new Sequence
					{
						Activities =
						{
							new Assign
							{
								// Restores the directory saved in the Try. This runs after either
								// normal completion or the catch handler, because finally executes
								// on both paths.
								To = new OutArgument<System.String>()
								{
									Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>{DisplayName = @"VisualBasicReference<String>", ExpressionText = "System.Environment.CurrentDirectory"}
								},
								Value = new InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"____currentDirectory____")),
								DisplayName = @"Assign"
							}
						},
						DisplayName = @"Sequence"
					},
					Else = (System.Activities.Activity)null,
					DisplayName = @"If"
				}
			};
			
			// Declaring the variable here rather than inside the Try keeps it visible to the catch
			// and finally branches, which read it after the Try body has ended.
			var sequence_10 = new Sequence
			{
				Variables =
				{
					variable__currentDirectory__
				},
				Activities =
				{
					tryCatch_1
				},
				DisplayName = @"Sequence"
			};
			// The runtime uses this root as the activity's body, and the id map filled during
			// construction describes exactly this instance of the tree.
			return sequence_10;
		}
		
		/// <summary>
		/// Holds node-to-id entries recorded at construction time. It is set empty in the
		/// constructor, and GetImplementation copies it as the starting content of each new
		/// `IdRefDictionary`.
		/// </summary>
		internal System.Collections.Generic.Dictionary<object, string> ConstructorIdRefDictionary
		{
			get;
			set;
		}

		/// <summary>
		/// Records a node with its id in the constructor map and returns the same object, so it can
		/// be wrapped around an initializer expression.
		/// </summary>
		private object InitFromConstructor(object node, string idRef)
		{
			     ConstructorIdRefDictionary.Add(node, idRef);
			return node;
		}

		
		/// <summary>
		/// Replaced with a new dictionary on every GetImplementation call, so it only describes the
		/// most recently built tree.
		/// </summary>
		internal System.Collections.Generic.Dictionary<object, string> IdRefDictionary
		{
			get;
			set;
		}

		/// <summary>
		/// Returns its argument unchanged, which lets the calls wrap object initializers inline
		/// while still registering each node; callers cast the result back to the concrete activity
		/// type.
		/// </summary>
		private object Init(object node, string idRef)
		{
			     // Dictionary.Add throws ArgumentException if the same node object is registered
			     // twice, so each node instance may pass through Init only once per build.
			     IdRefDictionary.Add(node, idRef);
			return node;
		}		
	}
}
