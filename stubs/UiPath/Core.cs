// Stand-in of the robot's UI types (UiPath.Core): not the real product. The browser is an in-memory
// XHTML page; a window is the browser that shows it.
using System.Linq;
using System.Xml.Linq;
using UiPath.Core.Activities;

namespace UiPath.Core
{
    public enum BrowserType
    {
        Firefox = 1,
    }

    public enum ClickType
    {
        CLICK_SINGLE = 0,
        Single = CLICK_SINGLE,
        CLick = CLICK_SINGLE,
    }

    public enum MouseButton
    {
        BTN_LEFT = 0,
        Left = BTN_LEFT,
    }

    public enum Position
    {
        Center = 4,
    }

    public enum WaitForReady
    {
        NONE = 0,
        INTERACTIVE = 1,
        COMPLETE = 2,
        Interactive = INTERACTIVE,
        Complete = COMPLETE,
    }

    public enum FindScope
    {
        FIND_CHILDREN = 2,
        FIND_DESCENDANTS = 4,
    }

    /// <summary>A stand-in browser: an XHTML document shown at a URL by an application such as firefox.exe.</summary>
    public class Browser
    {
        public Browser(string app, string url, XDocument page)
        {
            App = app;
            Url = url;
            Page = page;
            IsOpen = true;
        }

        public string App { get; }

        public string Url { get; set; }

        public XDocument Page { get; }

        public bool IsOpen { get; set; }

        public string Title => Page.Descendants().FirstOrDefault(e => e.Name.LocalName == "title")?.Value ?? string.Empty;
    }

    /// <summary>The window of a stand-in browser.</summary>
    public class Window
    {
        public Window(Browser browser)
        {
            Browser = browser;
        }

        public Browser Browser { get; }

        public void BringToForeground()
        {
            if (!Browser.IsOpen)
            {
                throw new System.InvalidOperationException("The window is closed.");
            }
            Robot.Write("Bring to foreground: " + Browser.Url);
        }
    }

    /// <summary>An element of a stand-in page.</summary>
    public class UiElement
    {
        public UiElement(Browser browser, XElement element)
        {
            Browser = browser;
            Element = element;
        }

        public Browser Browser { get; }

        public XElement Element { get; }

        /// <summary>An attribute as a selector names it: tag, aaname (the text), parentid, or the element's own attribute.</summary>
        public object Get(string attribute, bool refresh)
        {
            return Selectors.AttributeOf(Element, attribute) ?? string.Empty;
        }
    }
}

// Namespaces that the library imports and takes no type from.
namespace UiPath.Core.Activities.Storage { internal static class NamespacePlaceholder { } }
namespace UiPath.Excel { internal static class NamespacePlaceholder { } }
namespace UiPath.Excel.Activities { internal static class NamespacePlaceholder { } }
namespace UiPath.Platform.ObjectLibrary { internal static class NamespacePlaceholder { } }
namespace UiPath.Shared.Activities { internal static class NamespacePlaceholder { } }
namespace UiPath.UIAutomationNext.Activities { internal static class NamespacePlaceholder { } }
namespace UiPath.UIAutomationNext.Contracts { internal static class NamespacePlaceholder { } }
namespace UiPath.UIAutomationNext.Models.ExtractData { internal static class NamespacePlaceholder { } }

namespace UiPath.UIAutomationNext.Enums
{
    public enum CursorMotionType
    {
    }
}

namespace UiPath.DataTableUtilities
{
    public enum DataColumnSelectionType
    {
        All = 0,
    }
}
