// Stand-in of the robot's activities (UiPath.Core.Activities): not the real product. Each UI action works on
// the in-memory page of a stand-in browser and writes one line to the robot's log; the page does not change
// by itself, so no action waits out a timeout: it answers at once.
using System;
using System.Activities;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Net;
using System.Security;
using System.Xml.Linq;
using UiPath.Core;
using UiPath.DataTableUtilities;
using UiPath.UIAutomationNext.Enums;

namespace UiPath.Core.Activities
{
    public enum LogLevel
    {
        Trace = 0,
        Info = 8,
        Error = 16,
    }

    public enum KeyModifiers
    {
        None = 0,
    }

    public enum CheckType
    {
        Check = 0,
    }

    public enum ButtonOptions
    {
        YesNo = 4,
    }

    /// <summary>How the robot finds an element: a selector, or an element found before.</summary>
    public class Target
    {
        public InArgument<string> Selector { get; set; }

        public InArgument<UiElement> Element { get; set; }

        public InArgument<int> TimeoutMS { get; set; }

        public InArgument<WaitForReady> WaitForReady { get; set; }

        public string InformativeScreenshot { get; set; }

        public Guid Id { get; set; }

        /// <summary>
        /// The element, or null when it is not there. With <paramref name="withResolver"/> the Target's
        /// arguments are evaluated in a scope that ends with the placeholder resolver, as the robot does for
        /// SetValue, GetValue, GetAttribute and Check.
        /// </summary>
        internal UiElement Find(ActivityContext context, bool withResolver, out string description)
        {
            ActivityContext scope = withResolver ? context.With("andArgumentResolver", typeof(IPlaceholderResolver), new PlaceholderResolver()) : context;
            UiElement element = scope.GetValue(Element);
            string selector = Selectors.Resolve(scope.GetValue(Selector), context);
            description = string.IsNullOrEmpty(selector) ? Describe(element) : selector;
            // An Element without a selector is that element; a Target with neither is the container in scope
            // (the scope's element, or the attached browser's page), which the code below finds.
            if (string.IsNullOrEmpty(selector) && Element?.Expression != null)
            {
                return element;
            }
            List<XElement> nodes = Selectors.Parse(selector);
            Browser browser = element?.Browser ?? (Browser)context.GetProperty("Browser");
            XElement container = element?.Element ?? ((UiElement)context.GetProperty("Element"))?.Element;
            if (nodes.Count > 0 && Selectors.IsTopLevel(nodes[0]))
            {
                browser = Selectors.FindBrowser(nodes[0]);
                container = browser?.Page.Root;
                nodes.RemoveAt(0);
                if (nodes.Count == 0)
                {
                    return browser == null ? null : new UiElement(browser, container);
                }
            }
            if (browser == null || !browser.IsOpen)
            {
                return null;
            }
            XElement found = Selectors.Find(container ?? browser.Page.Root, nodes);
            return found == null ? null : new UiElement(browser, found);
        }

        internal UiElement Get(ActivityContext context, bool withResolver, out string description)
        {
            return Find(context, withResolver, out description) ?? throw new ElementNotFoundException("Cannot find the UI element for the selector " + description);
        }

        private static string Describe(UiElement element)
        {
            if (element == null)
            {
                return "(no element)";
            }
            var head = new XElement(element.Element.Name.LocalName, element.Element.Attributes().Where(a => !a.IsNamespaceDeclaration));
            return head.ToString(SaveOptions.DisableFormatting);
        }
    }

    internal static class UiAction
    {
        /// <summary>Runs the action; with ContinueOnError an error is swallowed.</summary>
        public static void Run(ActivityContext context, InArgument<bool> continueOnError, Action action)
        {
            try
            {
                action();
            }
            catch (Exception) when (context.GetValue(continueOnError))
            {
            }
        }

        public static Browser BrowserInScope(ActivityContext context, InArgument<Browser> browser)
        {
            Browser found = context.GetValue(browser) ?? (Browser)context.GetProperty("Browser");
            return found != null && found.IsOpen ? found : throw new InvalidOperationException("No open browser in scope.");
        }

        /// <summary>Runs a scope's body with the scope's browser (and element) for the activities inside it.</summary>
        public static void RunBody(ActivityContext context, ActivityAction<object> body, Browser browser, UiElement element, object target)
        {
            ActivityContext scope = context.WithProperty("Browser", browser);
            if (element != null)
            {
                scope = scope.WithProperty("Element", element);
            }
            scope.Invoke(body, target);
        }

        public static Browser BrowserFor(ActivityContext context, InArgument<string> selector)
        {
            string text = context.GetValue(selector);
            List<XElement> nodes = Selectors.Parse(text);
            Browser browser = nodes.Count > 0 && Selectors.IsTopLevel(nodes[0]) ? Selectors.FindBrowser(nodes[0]) : null;
            return browser ?? throw new ElementNotFoundException("Cannot find the browser for the selector " + text);
        }
    }

    public abstract class ObsoleteTaskAsyncCodeActivity<T> : Activity
    {
        public InArgument<bool> ContinueOnError { get; set; }
    }

    public abstract class ObsoleteTaskAsyncCodeActivityWithResult<T> : Activity<T>
    {
        public InArgument<bool> ContinueOnError { get; set; }
    }

    public abstract class ObsoleteAsyncNativeActivity : Activity
    {
        public InArgument<bool> ContinueOnError { get; set; }
    }

    public abstract class TargetAsyncActivity : ObsoleteTaskAsyncCodeActivity<object>
    {
        public Target Target { get; set; }
    }

    public abstract class TargetAsyncActivity<T> : ObsoleteTaskAsyncCodeActivity<T>
    {
        public Target Target { get; set; }
    }

    public abstract class TargetAsyncActivityWithResult<T> : ObsoleteTaskAsyncCodeActivityWithResult<T>
    {
        public Target Target { get; set; }
    }

    public abstract class BrowserActivity : ObsoleteTaskAsyncCodeActivity<object>
    {
        public InArgument<Browser> Browser { get; set; }
    }

    public abstract class ElementActivity : Activity
    {
        public InArgument<bool> ContinueOnError { get; set; }

        public Target Target { get; set; }
    }

    public abstract class ScopeActivity : ObsoleteAsyncNativeActivity
    {
        public ActivityAction<object> Body { get; set; }

        public string InformativeScreenshot { get; set; }
    }

    public class CursorPosition
    {
        public InArgument<int> OffsetX { get; set; }

        public InArgument<int> OffsetY { get; set; }

        public Position Position { get; set; }
    }

    /// <summary>Attaches to the open browser whose app and URL the selector names, and runs the body in it.</summary>
    public class BrowserScope : ScopeActivity
    {
        public InArgument<string> Selector { get; set; }

        public InArgument<BrowserType> BrowserType { get; set; }

        public InArgument<Browser> SearchScope { get; set; }

        public InArgument<Browser> Browser { get; set; }

        public InArgument<int> TimeoutMS { get; set; }

        public OutArgument<Browser> UiBrowser { get; set; }

        public string Reference { get; set; }

        public string ContentHash { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                // BrowserType, SearchScope and TimeoutMS are never read here, so the browser comes
                // only from the Browser argument or the selector, and there is no wait for it to
                // appear.
                Browser browser = context.GetValue(Browser) ?? UiAction.BrowserFor(context, Selector);
                context.SetValue(UiBrowser, browser);
                UiAction.RunBody(context, Body, browser, null, browser);
            });
        }
    }

    /// <summary>Opens a stand-in browser at the URL on the robot's site page and runs the body in it.</summary>
    public class OpenBrowser : Activity
    {
        public InArgument<string> Url { get; set; }

        public InArgument<bool> Private { get; set; }

        public InArgument<bool> NewSession { get; set; }

        public InArgument<bool> Hidden { get; set; }

        public InArgument<BrowserType> BrowserType { get; set; }

        public object CommunicationMethod { get; set; }

        public object UserDataFolderMode { get; set; }

        public InArgument<string> UserDataFolderPath { get; set; }

        public OutArgument<Browser> UiBrowser { get; set; }

        public string Reference { get; set; }

        public string ContentHash { get; set; }

        public ActivityAction<object> Body { get; set; }

        public string InformativeScreenshot { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                string url = context.GetValue(Url);
                // Private, NewSession, Hidden, BrowserType and UserDataFolderPath are never read
                // here, while the robot's OpenBrowser starts its browser according to them.
                Browser browser = Robot.Open(url, Robot.Site ?? throw new InvalidOperationException("The robot has no site page to show at " + url));
                Robot.Write("Open browser: " + url);
                context.SetValue(UiBrowser, browser);
                UiAction.RunBody(context, Body, browser, null, browser);
            });
        }
    }

    /// <summary>Attaches to the window of the browser that the selector names and runs the body in it.</summary>
    public class WindowScope : Activity
    {
        public InArgument<string> Selector { get; set; }

        public OutArgument<Window> ApplicationWindow { get; set; }

        public ActivityAction<object> Body { get; set; }

        public string InformativeScreenshot { get; set; }

        protected override void Execute(ActivityContext context)
        {
            Browser browser = UiAction.BrowserFor(context, Selector);
            var window = new Window(browser);
            context.SetValue(ApplicationWindow, window);
            UiAction.RunBody(context, Body, browser, null, window);
        }
    }

    /// <summary>Finds an element and runs the body with it as the container of the selectors inside.</summary>
    public class ElementScope : Activity
    {
        public OutArgument<UiElement> UiElement { get; set; }

        public Target Target { get; set; }

        public ActivityAction<object> Body { get; set; }

        public string InformativeScreenshot { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                UiElement element = Target.Get(context, false, out _);
                context.SetValue(UiElement, element);
                UiAction.RunBody(context, Body, element.Browser, element, element);
            });
        }
    }

    public class NavigateTo : BrowserActivity
    {
        public InArgument<string> Url { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                Browser browser = UiAction.BrowserInScope(context, Browser);
                browser.Url = context.GetValue(Url);
                Robot.Write("Navigate to: " + browser.Url);
            });
        }
    }

    /// <summary>Closes the browser in scope.</summary>
    public class CloseWindow : Activity
    {
        public InArgument<Window> UseWindow { get; set; }

        public InArgument<int> TimeoutMS { get; set; }

        public InArgument<string> Selector { get; set; }

        public InArgument<WaitForReady> WaitForReady { get; set; }

        public string InformativeScreenshot { get; set; }

        public string Reference { get; set; }

        public string ContentHash { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                Browser browser = context.GetValue(UseWindow)?.Browser ?? UiAction.BrowserInScope(context, null);
                browser.IsOpen = false;
                Robot.Write("Close window: " + browser.Url);
            });
        }
    }

    /// <summary>Closes the stand-in browsers of that process name; it ends no real process.</summary>
    public class KillProcess : Activity
    {
        public InArgument<string> ProcessName { get; set; }

        public InArgument<System.Diagnostics.Process> Process { get; set; }

        public object AppliesTo { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        protected override void Execute(ActivityContext context)
        {
            string name = context.GetValue(ProcessName);
            // Only ProcessName is used. The Process argument and ContinueOnError are never read,
            // while the robot's KillProcess can also end the process passed in the Process
            // argument.
            var browsers = Robot.Browsers.Where(b => b.IsOpen && Selectors.SameApp(b.App, name)).ToList();
            foreach (Browser browser in browsers)
            {
                browser.IsOpen = false;
                Robot.Write("Kill process: " + name + " (" + browser.Url + ")");
            }
        }
    }

    public class Click : TargetAsyncActivity
    {
        public InArgument<KeyModifiers> KeyModifiers { get; set; }

        public CursorPosition CursorPosition { get; set; }

        public InArgument<bool> SimulateClick { get; set; }

        public InArgument<bool> SendWindowMessages { get; set; }

        public InArgument<CursorMotionType> CursorMotionType { get; set; }

        public InArgument<ClickType> ClickType { get; set; }

        public InArgument<MouseButton> MouseButton { get; set; }

        /// <summary>
        /// DelayBefore and DelayMS are stored and never read here, so no wait happens before or
        /// after the click, while the robot's Click waits these times.
        /// </summary>
        public InArgument<int> DelayMS { get; set; }

        public InArgument<int> DelayBefore { get; set; }

        public InArgument<bool> AlterIfDisabled { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                // This only finds the element and logs. The in-memory page is left as it was,
                // while a real click reaches the page, which can react to it.
                Target.Get(context, false, out string description);
                Robot.Write("Click: " + description);
            });
        }
    }

    public class Check : Activity
    {
        public InArgument<CheckType> Action { get; set; }

        public InArgument<int> DelayBefore { get; set; }

        public InArgument<int> DelayAfter { get; set; }

        public InArgument<bool> AlterIfDisabled { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        public Target Target { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                UiElement element = Target.Get(context, true, out string description);
                element.Element.SetAttributeValue("checked", "checked");
                Robot.Write("Check: " + description);
            });
        }
    }

    public class SetValue : Activity
    {
        public Target Target { get; set; }

        public InArgument<string> Text { get; set; }

        /// <summary>
        /// DelayBefore, DelayAfter and AlterIfDisabled are never read here, while the robot's
        /// SetValue waits the two delays around the action.
        /// </summary>
        public InArgument<int> DelayBefore { get; set; }

        public InArgument<int> DelayAfter { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        public InArgument<bool> AlterIfDisabled { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                UiElement element = Target.Get(context, true, out string description);
                string text = context.GetValue(Text);
                element.Element.SetAttributeValue("value", text);
                Robot.Write("Set value: " + description + " = " + text);
            });
        }
    }

    /// <summary>Types the secure text into the element; the log masks it.</summary>
    public class TypeSecureText : Activity
    {
        public Target Target { get; set; }

        public InArgument<bool> DeselectAfter { get; set; }

        public InArgument<SecureString> SecureText { get; set; }

        public InArgument<bool> SimulateType { get; set; }

        public InArgument<bool> SendWindowMessages { get; set; }

        public InArgument<bool> AlterIfDisabled { get; set; }

        public InArgument<int> DelayMS { get; set; }

        public InArgument<int> DelayBefore { get; set; }

        public InArgument<int> DelayBetweenKeys { get; set; }

        public InArgument<bool> ClickBeforeTyping { get; set; }

        public InArgument<bool> EmptyField { get; set; }

        public InArgument<bool> Activate { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                UiElement element = Target.Get(context, false, out string description);
                string text = new NetworkCredential(string.Empty, context.GetValue(SecureText)).Password;
                // This always replaces the whole value, whatever EmptyField, ClickBeforeTyping and
                // the delays say. The robot's TypeSecureText types key by key and clears the field
                // first only when EmptyField is true.
                element.Element.SetAttributeValue("value", text);
                Robot.Write("Type secure text: " + description + " = " + new string('*', text.Length));
            });
        }
    }

    /// <summary>Reads the element's value attribute, or its text when it has none.</summary>
    public class GetValue : ElementActivity
    {
        public OutArgument<string> Value { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                UiElement element = Target.Get(context, true, out _);
                context.SetValue(Value, (string)element.Element.Attribute("value") ?? Selectors.Text(element.Element));
            });
        }
    }

    public class GetAttribute : Activity
    {
        public OutArgument<string> Result { get; set; }

        public InArgument<string> Attribute { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        public Target Target { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                UiElement element = Target.Get(context, true, out _);
                context.SetValue(Result, Convert.ToString(element.Get(context.GetValue(Attribute), false)));
            });
        }
    }

    /// <summary>True when the element is there, false when it is not; never an error.</summary>
    public class UiElementExists : TargetAsyncActivityWithResult<bool>
    {
        public OutArgument<bool> Exists { get; set; }

        protected override bool Evaluate(ActivityContext context)
        {
            bool exists = Target.Find(context, false, out _) != null;
            context.SetValue(Exists, exists);
            return exists;
        }
    }

    public class WaitUiElementAppear : Activity
    {
        public OutArgument<UiElement> FoundElement { get; set; }

        public InArgument<bool> WaitVisible { get; set; }

        public InArgument<bool> WaitActive { get; set; }

        public Target Target { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        public OutArgument<UiElement> Result { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                UiElement element = Target.Get(context, false, out _);
                context.SetValue(FoundElement, element);
                // WaitVisible and WaitActive are never read here, while the robot's activity also
                // waits for the element to be visible or active when these are set.
                context.SetValue(Result, element);
            });
        }
    }

    /// <summary>The children (or descendants) of the target element that the filter's node matches.</summary>
    public class FindChildren : Activity
    {
        public InArgument<string> Filter { get; set; }

        public InArgument<FindScope> Scope { get; set; }

        public OutArgument<IEnumerable<UiElement>> Children { get; set; }

        public Target Target { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                UiElement parent = Target.Get(context, false, out _);
                IEnumerable<XElement> candidates = context.GetValue(Scope) == FindScope.FIND_CHILDREN ? parent.Element.Elements() : parent.Element.Descendants();
                List<XElement> filter = Selectors.Parse(context.GetValue(Filter) ?? string.Empty);
                context.SetValue(Children, candidates.Where(e => filter.All(node => Selectors.Matches(e, node))).Select(e => new UiElement(parent.Browser, e)).ToList());
            });
        }
    }

    /// <summary>
    /// Reads the rows of a table into a DataTable. The metadata is
    /// &lt;extract&gt;&lt;column name='N' attr='text'&gt;&lt;webctrl tag='td' idx='1' /&gt;&lt;/column&gt;...&lt;/extract&gt;:
    /// each TR of the target that holds at least one column gives a row, each column the text (or the named
    /// attribute) of the element that its nodes find inside the row.
    /// </summary>
    public class ExtractData : Activity
    {
        public Target Target { get; set; }

        public InOutArgument<DataTable> DataTable { get; set; }

        public InArgument<string> ExtractMetadata { get; set; }

        public InArgument<int> MaxNumberOfResults { get; set; }

        public InArgument<string> NextLinkSelector { get; set; }

        public InArgument<bool> SimulateClick { get; set; }

        public InArgument<bool> SendWindowMessages { get; set; }

        public InArgument<int> DelayBetweenPagesMS { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                UiElement table = Target.Get(context, false, out _);
                var columns = XElement.Parse(context.GetValue(ExtractMetadata)).Elements("column").ToList();
                var result = new DataTable();
                foreach (XElement column in columns)
                {
                    result.Columns.Add((string)column.Attribute("name"));
                }
                int max = context.GetValue(MaxNumberOfResults);
                foreach (XElement row in table.Element.DescendantsAndSelf().Where(e => e.Name.LocalName.Equals("tr", StringComparison.OrdinalIgnoreCase)))
                {
                    var cells = columns.Select(c => Selectors.Find(row, c.Elements())).ToList();
                    if (cells.All(cell => cell == null) || (max > 0 && result.Rows.Count >= max))
                    {
                        continue;
                    }
                    result.Rows.Add(cells.Select((cell, i) => cell == null ? null : Selectors.AttributeOf(cell, (string)columns[i].Attribute("attr") ?? "text")).ToArray<object>());
                }
                string next = context.GetValue(NextLinkSelector);
                if (!string.IsNullOrEmpty(next) && Selectors.Find(table.Browser.Page.Root, Selectors.Parse(next)) != null)
                {
                    // The page does not change by itself: the next page is this one again, so extraction ends.
                    Robot.Write("Click: " + next);
                }
                Robot.Write("Extract data: " + result.Rows.Count + " rows");
                context.SetValue(DataTable, result);
            });
        }
    }

    /// <summary>Runs the script in the page with a JavaScript interpreter; window.location is the page's URL.</summary>
    public class InjectJsScript : TargetAsyncActivity<string>
    {
        public InArgument<string> ScriptCode { get; set; }

        public OutArgument<string> ScriptOutput { get; set; }

        public InArgument<string> InputParameter { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                UiElement element = Target.Get(context, false, out _);
                var uri = new Uri(element.Browser.Url);
                var location = new
                {
                    href = uri.AbsoluteUri,
                    origin = uri.GetLeftPart(UriPartial.Authority),
                    protocol = uri.Scheme + ":",
                    host = uri.Authority,
                    hostname = uri.Host,
                    port = uri.IsDefaultPort ? string.Empty : uri.Port.ToString(),
                    pathname = uri.AbsolutePath,
                    search = uri.Query,
                    hash = uri.Fragment,
                };
                var engine = new Jint.Engine();
                engine.Execute("var window = { location: " + System.Text.Json.JsonSerializer.Serialize(location) + " }; var location = window.location; var document = { URL: location.href, location: location };");
                // The interpreter sees only the window, location and document objects built above,
                // not the page's elements, so a script that reads the DOM raises an error here
                // though it runs in the robot's browser.
                Jint.Native.JsValue value = engine.Evaluate("(" + context.GetValue(ScriptCode) + ")");
                if (value is Jint.Native.Function.Function)
                {
                    value = engine.Invoke(value, null, context.GetValue(InputParameter));
                }
                Robot.Write("Inject script: " + element.Browser.Url);
                context.SetValue(ScriptOutput, Jint.JsValueExtensions.IsNull(value) || Jint.JsValueExtensions.IsUndefined(value) ? null : value.ToString());
            });
        }
    }

    public class LogMessage : Activity
    {
        public InArgument<object> Message { get; set; }

        public InArgument<LogLevel> Level { get; set; }

        protected override void Execute(ActivityContext context)
        {
            Robot.Write(context.GetValue(Level) + ": " + context.GetValue(Message));
        }
    }

    /// <summary>Logs its text and answers with the first button.</summary>
    public class MessageBox : Activity
    {
        public InArgument<object> Text { get; set; }

        public InArgument<ButtonOptions> Buttons { get; set; }

        public InArgument<string> Caption { get; set; }

        public InArgument<bool> TopMost { get; set; }

        public OutArgument<string> ChosenButton { get; set; }

        protected override void Execute(ActivityContext context)
        {
            Robot.Write("Message box: " + context.GetValue(Text));
            // This answers without showing a dialog or waiting, while the robot's MessageBox
            // blocks until a user clicks a button.
            context.SetValue(ChosenButton, context.GetValue(Buttons) == ButtonOptions.YesNo ? "Yes" : "Ok");
        }
    }

    /// <summary>The credential asset that the host set; none is an error.</summary>
    public class GetRobotCredential : Activity
    {
        public InArgument<string> AssetName { get; set; }

        public OutArgument<string> Username { get; set; }

        public OutArgument<SecureString> Password { get; set; }

        public InArgument<int> TimeoutMS { get; set; }

        public InArgument<string> FolderPath { get; set; }

        protected override void Execute(ActivityContext context)
        {
            string name = context.GetValue(AssetName);
            // This reads the host's in-memory assets and ignores FolderPath and TimeoutMS, while
            // the robot fetches the asset from its server, in the named folder.
            if (!Robot.Assets.TryGetValue(name, out NetworkCredential credential))
            {
                throw new InvalidOperationException("The robot has no credential asset named '" + name + "'.");
            }
            context.SetValue(Username, credential.UserName);
            context.SetValue(Password, credential.SecurePassword);
        }
    }

    /// <summary>Runs the body, then the condition, up to NumberOfRetries times; then fails with the last error.</summary>
    public class RetryScope : Activity
    {
        public InArgument<int> NumberOfRetries { get; set; }

        public ActivityAction ActivityBody { get; set; }

        public ActivityFunc<bool> Condition { get; set; }

        public InArgument<TimeSpan> RetryInterval { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        protected override void Execute(ActivityContext context)
        {
            UiAction.Run(context, ContinueOnError, () =>
            {
                int tries = NumberOfRetries?.Expression == null ? 3 : context.GetValue(NumberOfRetries);
                Exception last = null;
                // There is no pause between tries: RetryInterval is never read here, while the
                // robot's RetryScope waits that interval before each new try.
                for (int attempt = 1; attempt <= tries; attempt++)
                {
                    try
                    {
                        context.Invoke(ActivityBody);
                        if (Condition?.Handler == null || context.Invoke(Condition))
                        {
                            return;
                        }
                        last = new InvalidOperationException("The retry condition was not met after " + attempt + " tries.");
                    }
                    catch (Exception exception)
                    {
                        last = exception;
                    }
                }
                System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(last ?? new InvalidOperationException("RetryScope made no try.")).Throw();
            });
        }
    }

    /// <summary>Runs the body, then repeats while the condition holds.</summary>
    public class InterruptibleDoWhile : Activity
    {
        public Activity<bool> Condition { get; set; }

        public Activity Body { get; set; }

        protected override void Execute(ActivityContext context)
        {
            do
            {
                context.Run(Body);
            }
            while (context.Run(Condition));
        }
    }

    /// <summary>
    /// Runs the body for each value. The body's scope holds the value twice under the body argument's name:
    /// first typed Object, then typed T, as the robot's loop does.
    /// </summary>
    public class ForEach<T> : Activity
    {
        public ActivityAction<T> Body { get; set; }

        public OutArgument<int> CurrentIndex { get; set; }

        public InArgument<IEnumerable> Values { get; set; }

        protected override void Execute(ActivityContext context)
        {
            int index = 0;
            foreach (T value in context.GetValue(Values).Cast<object>().Select(v => (T)v).ToList())
            {
                context.SetValue(CurrentIndex, index++);
                context.With(Body.Argument.Name, typeof(object), value).Invoke(Body, value);
            }
        }
    }

    /// <summary>Runs the body for each row of a copy of the table's rows (the body may remove rows).</summary>
    public class ForEachRow : Activity
    {
        public InArgument<DataTable> DataTable { get; set; }

        public DataColumnSelectionType ColumnSelectionType { get; set; }

        public string ColumnNames { get; set; }

        public int ColumnCount { get; set; }

        public ActivityAction<DataRow> Body { get; set; }

        public OutArgument<int> CurrentIndex { get; set; }

        public InArgument<IEnumerable> Values { get; set; }

        protected override void Execute(ActivityContext context)
        {
            int index = 0;
            foreach (DataRow row in context.GetValue(DataTable).Rows.Cast<DataRow>().ToList())
            {
                context.SetValue(CurrentIndex, index++);
                context.With(Body.Argument.Name, typeof(object), row).Invoke(Body, row);
            }
        }
    }

    /// <summary>Builds an empty table from its XML schema.</summary>
    public class BuildDataTable : Activity
    {
        public string TableInfo { get; set; }

        public OutArgument<DataTable> DataTable { get; set; }

        protected override void Execute(ActivityContext context)
        {
            var table = new DataTable();
            table.ReadXmlSchema(new StringReader(TableInfo));
            context.SetValue(DataTable, table);
        }
    }

    public class AddDataColumn<T> : Activity
    {
        public InArgument<DataTable> DataTable { get; set; }

        public InArgument<DataColumn> Column { get; set; }

        public InArgument<string> ColumnName { get; set; }

        public InArgument<bool> AutoIncrement { get; set; }

        public InArgument<bool> Unique { get; set; }

        public InArgument<T> DefaultValue { get; set; }

        public InArgument<bool> AllowDBNull { get; set; }

        public InArgument<int> MaxLength { get; set; }

        protected override void Execute(ActivityContext context)
        {
            DataTable table = context.GetValue(DataTable);
            // Only the column's name and type are used here. AutoIncrement, Unique, DefaultValue,
            // AllowDBNull and MaxLength are never read, while the robot's AddDataColumn applies
            // them to the new column.
            table.Columns.Add(context.GetValue(Column) ?? new DataColumn(context.GetValue(ColumnName), typeof(T)));
        }
    }

    public class RemoveDataColumn : Activity
    {
        public InOutArgument<DataTable> DataTable { get; set; }

        public InArgument<int> ColumnIndex { get; set; }

        public InArgument<string> ColumnName { get; set; }

        public InArgument<DataColumn> Column { get; set; }

        protected override void Execute(ActivityContext context)
        {
            DataTable table = context.GetValue(DataTable);
            DataColumn column = context.GetValue(Column);
            string name = context.GetValue(ColumnName);
            table.Columns.Remove(column ?? (name != null ? table.Columns[name] : table.Columns[context.GetValue(ColumnIndex)]));
        }
    }

    public class RemoveDataRow : Activity
    {
        public InOutArgument<DataTable> DataTable { get; set; }

        public InArgument<int> RowIndex { get; set; }

        public InArgument<DataRow> Row { get; set; }

        protected override void Execute(ActivityContext context)
        {
            DataTable table = context.GetValue(DataTable);
            table.Rows.Remove(context.GetValue(Row) ?? table.Rows[context.GetValue(RowIndex)]);
        }
    }
}
