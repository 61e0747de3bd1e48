// Stand-in of the robot that runs the activities: not the real product. It holds what a host sets up and
// reads back: the open stand-in browsers, the page a newly opened browser shows, the credential assets,
// and the robot's log (one line per UI action or log message).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Text.RegularExpressions;
using System.Xml.Linq;
using UiPath.Core;

namespace UiPath.Core.Activities
{
    public static class Robot
    {
        public static List<string> Log { get; } = new List<string>();

        public static List<Browser> Browsers { get; } = new List<Browser>();

        /// <summary>The page that a browser opened by OpenBrowser shows.</summary>
        public static XDocument Site { get; set; }

        public static Dictionary<string, NetworkCredential> Assets { get; } = new Dictionary<string, NetworkCredential>();

        public static void Reset()
        {
            Log.Clear();
            Browsers.Clear();
            Assets.Clear();
            Site = null;
        }

        /// <summary>Opens a stand-in browser at the URL on the page.</summary>
        public static Browser Open(string url, XDocument page, string app = "firefox.exe")
        {
            var browser = new Browser(app, url, page);
            Browsers.Add(browser);
            return browser;
        }

        internal static void Write(string line)
        {
            Log.Add(line);
        }
    }

    /// <summary>Stands in for the resolver of {{name}} placeholders that the robot puts into a Target's scope.</summary>
    public interface IPlaceholderResolver
    {
    }

    internal sealed class PlaceholderResolver : IPlaceholderResolver
    {
    }

    public class ElementNotFoundException : Exception
    {
        public ElementNotFoundException(string message) : base(message)
        {
        }
    }

    /// <summary>
    /// Selectors on the stand-in page. A selector is a list of nodes such as &lt;html app='firefox.exe'
    /// url='*x*' /&gt;&lt;webctrl tag='A' aaname='Log Ud' /&gt;: a top-level html or wnd node names a browser by
    /// app (without regard to case), url and title; each webctrl node searches inside the previous match for
    /// an element whose attributes equal the given ones ('*' and '?' are wildcards; tag is the element
    /// name, aaname its aria-label or else its text, parentid its parent's id, idx picks the n-th match).
    /// </summary>
    public static class Selectors
    {
        /// <summary>Replaces each {{name}} with the value of the location of that name in scope.</summary>
        public static string Resolve(string selector, System.Activities.ActivityContext context)
        {
            return selector == null ? null : Regex.Replace(selector, @"\{\{(\w+)\}\}", m => context.TryGetValue(m.Groups[1].Value, out object value) ? Convert.ToString(value) : m.Value);
        }

        public static List<XElement> Parse(string selector)
        {
            return XElement.Parse("<selector>" + selector + "</selector>").Elements().ToList();
        }

        public static bool IsTopLevel(XElement node)
        {
            return node.Name.LocalName == "html" || node.Name.LocalName == "wnd";
        }

        public static bool Like(string value, string pattern, bool ignoreCase)
        {
            string regex = "^" + Regex.Escape(pattern).Replace(@"\*", ".*").Replace(@"\?", ".") + "$";
            return value != null && Regex.IsMatch(value, regex, (ignoreCase ? RegexOptions.IgnoreCase : RegexOptions.None) | RegexOptions.Singleline);
        }

        private static string WithoutExe(string app)
        {
            return app.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) ? app.Substring(0, app.Length - 4) : app;
        }

        public static bool SameApp(string app, string name)
        {
            return string.Equals(WithoutExe(app), WithoutExe(name), StringComparison.OrdinalIgnoreCase);
        }

        /// <summary>The most recently opened browser that a top-level node names.</summary>
        public static Browser FindBrowser(XElement node)
        {
            return Robot.Browsers.LastOrDefault(b => b.IsOpen && node.Attributes().All(a =>
                a.Name.LocalName == "app" ? SameApp(b.App, a.Value)
                : a.Name.LocalName == "url" ? Like(b.Url, a.Value, true)
                : a.Name.LocalName == "title" ? Like(b.Title, a.Value, false)
                : true));
        }

        public static string Text(XElement element)
        {
            return Regex.Replace(string.Concat(element.DescendantNodes().OfType<XText>().Select(t => t.Value)), @"\s+", " ").Trim();
        }

        public static string AttributeOf(XElement element, string attribute)
        {
            switch (attribute)
            {
                case "tag":
                    return element.Name.LocalName.ToUpperInvariant();
                case "aaname":
                    return (string)element.Attribute("aria-label") ?? Text(element);
                case "text":
                    return Text(element);
                case "parentid":
                    return (string)element.Parent?.Attribute("id");
                default:
                    return (string)element.Attribute(attribute);
            }
        }

        public static bool Matches(XElement element, XElement node)
        {
            return node.Attributes().Where(a => a.Name.LocalName != "idx").All(a => a.Name.LocalName == "tag"
                ? Like(element.Name.LocalName, a.Value, true)
                : Like(AttributeOf(element, a.Name.LocalName), a.Value, false));
        }

        /// <summary>The element that one node picks among the candidates, or null.</summary>
        public static XElement Pick(IEnumerable<XElement> candidates, XElement node)
        {
            var matches = candidates.Where(e => Matches(e, node)).ToList();
            int index = node.Attribute("idx") == null ? 1 : int.Parse(node.Attribute("idx").Value);
            return index >= 1 && index <= matches.Count ? matches[index - 1] : null;
        }

        /// <summary>Follows the element nodes from the container down; null when one of them matches nothing.</summary>
        public static XElement Find(XElement container, IEnumerable<XElement> nodes)
        {
            XElement current = container;
            foreach (XElement node in nodes)
            {
                current = Pick(current.Descendants(), node);
                if (current == null)
                {
                    return null;
                }
            }
            return current;
        }
    }
}
