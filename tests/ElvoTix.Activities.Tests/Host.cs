using System;
using System.Activities;
using System.Collections.Generic;
using System.Linq;
using System.Xml.Linq;
using UiPath.Core;
using UiPath.Core.Activities;
using Xunit;

// The robot's state and the current folder belong to the process: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ElvoTix.Activities.Tests
{
    /// <summary>Does the host's part for a test: a page in the stand-in browser, a run, and what it left.</summary>
    public static class Host
    {
        public const string Url = "https://elvotix.example/isak/";

        /// <summary>A fresh robot whose site shows the body; with <paramref name="open"/> a browser shows it at the URL.</summary>
        public static XDocument Page(string body, bool open = true, string url = Url)
        {
            Robot.Reset();
            var page = XDocument.Parse("<html xmlns='http://www.w3.org/1999/xhtml'><head><title>ElvoTix</title></head><body>" + body + "</body></html>");
            Robot.Site = page;
            if (open)
            {
                Robot.Open(url, page);
            }
            return page;
        }

        public static IDictionary<string, object> Run(Activity activity, params (string Name, object Value)[] inputs)
        {
            string folder = Environment.CurrentDirectory;
            try
            {
                return WorkflowInvoker.Invoke(activity, inputs.ToDictionary(i => i.Name, i => i.Value));
            }
            finally
            {
                Assert.Equal(folder, Environment.CurrentDirectory);
            }
        }

        public static List<string> Log => Robot.Log;

        public static XElement Element(XDocument page, string id)
        {
            return page.Descendants().Single(e => (string)e.Attribute("id") == id);
        }
    }
}
