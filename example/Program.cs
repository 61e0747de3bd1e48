// The host example: opens the stand-in browser on a page, creates QuabeDex.<Workflow> from ElvoTix.Activities,
// binds its In arguments from name=value pairs, runs it with WorkflowInvoker, and prints the robot's log, the
// page's changed values and the out arguments.
//   dotnet run --project example -- <Workflow> [name=value ...] [--page FILE] [--url URL] [--asset NAME=user:password]
using System;
using System.Activities;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Xml.Linq;
using UiPath.Core.Activities;

namespace ElvoTix.Example
{
    /// <summary>
    /// Turns a command line into one workflow run and a report. Main resolves the workflow type,
    /// then reads the options: each asset goes into Robot.Assets, and each name=value pair is
    /// converted to that argument's type. It sets Robot.Site, optionally calls Robot.Open, and only
    /// then copies the page, so the diff covers only changes made after opening. It invokes the
    /// workflow, prints Robot.Log, the attribute diff and the outputs, and returns 0, or 1 if the
    /// run threw.
    /// </summary>
    public static class Program
    {
        public static int Main(string[] args)
        {
            if (args.Length == 0)
            {
                Console.Error.WriteLine("usage: <Workflow> [name=value ...] [--page FILE] [--url URL] [--asset NAME=user:password]");
                return 2;
            }
            // The type is looked up in the assembly that holds QuabeDex.LogOut, and non-Activity
            // types are rejected. Exit code 2 marks a usage error, apart from 1 for a failed run.
            Type type = typeof(QuabeDex.LogOut).Assembly.GetType("QuabeDex." + args[0]);
            if (type == null || !typeof(Activity).IsAssignableFrom(type))
            {
                Console.Error.WriteLine("No workflow named " + args[0]);
                return 2;
            }
            var activity = (Activity)Activator.CreateInstance(type);
            var inputs = new Dictionary<string, object>();
            XDocument page = null;
            string url = null;
            // Each option reads its value with args[++i], so the loop skips that value instead of
            // treating it as a name=value pair.
            for (int i = 1; i < args.Length; i++)
            {
                switch (args[i])
                {
                    case "--page":
                        page = XDocument.Load(args[++i]);
                        break;
                    case "--url":
                        url = args[++i];
                        break;
                    case "--asset":
                        // Both splits are limited to two parts, so "Db=me:p=a:ss" gives name "Db",
                        // user "me" and password "p=a:ss".
                        string[] asset = args[++i].Split('=', 2);
                        string[] credential = asset[1].Split(':', 2);
                        Robot.Assets[asset[0]] = new NetworkCredential(credential[0], credential[1]);
                        break;
                    default:
                        string[] pair = args[i].Split('=', 2);
                        // The target type is the first generic argument of the workflow's property
                        // with that name. For example, an InArgument<int> property receives an
                        // int, and an unknown name throws.
                        inputs[pair[0]] = Convert(pair[1], type.GetProperty(pair[0])?.PropertyType.GetGenericArguments()[0]
                            ?? throw new ArgumentException(args[0] + " has no argument " + pair[0]));
                        break;
                }
            }
            Robot.Site = page;
            if (url != null)
            {
                Robot.Open(url, page ?? throw new ArgumentException("--url needs --page"));
            }
            // A deep copy taken before the run, so the workflow's edits to page do not reach it.
            var before = page == null ? null : new XDocument(page);
            string folder = Environment.CurrentDirectory;
            int code = 0;
            IDictionary<string, object> outputs = null;
            try
            {
                // A thrown exception is caught here, so the log and page changes are still printed
                // before exit code 1 is returned.
                outputs = WorkflowInvoker.Invoke(activity, inputs);
            }
            catch (Exception exception)
            {
                code = 1;
                Console.WriteLine("Error: " + exception.Message);
            }
            Console.WriteLine("Log:");
            Robot.Log.ForEach(line => Console.WriteLine("  " + line));
            if (page != null)
            {
                Console.WriteLine("Page changes:");
                // Elements are paired by their index in document order. An attribute that is
                // absent reads as null and prints as '', so setting checked on a box prints
                // "checked: '' -> 'true'".
                var old = before.Descendants().ToList();
                foreach (var (element, index) in page.Descendants().Select((e, n) => (e, n)))
                {
                    foreach (string name in new[] { "value", "checked" })
                    {
                        string was = (string)old[index].Attribute(name), now = (string)element.Attribute(name);
                        if (was != now)
                        {
                            Console.WriteLine($"  <{element.Name.LocalName} id='{(string)element.Attribute("id")}'> {name}: '{was}' -> '{now}'");
                        }
                    }
                }
            }
            if (outputs != null)
            {
                Console.WriteLine("Out arguments:");
                foreach (var output in outputs)
                {
                    Console.WriteLine("  " + output.Key + " = " + Show(output.Value));
                }
            }
            // Compares the working directory with the one saved before the run, which shows
            // whether the workflow restored it.
            Console.WriteLine("Current folder put back: " + (Environment.CurrentDirectory == folder));
            return code;
        }

        /// <summary>
        /// "a,b" becomes {"a","b"} and "k:v;x:y" becomes a two-entry dictionary; a repeated key
        /// makes ToDictionary throw. Other types go through ChangeType with the invariant culture,
        /// so "1.5" parses as 1.5 in any locale.
        /// </summary>
        private static object Convert(string text, Type type)
        {
            if (type == typeof(string[]))
            {
                return text.Split(',');
            }
            if (type == typeof(Dictionary<string, string>))
            {
                return text.Split(';').Select(p => p.Split(':', 2)).ToDictionary(p => p[0], p => p[1]);
            }
            if (type == typeof(System.Security.SecureString))
            {
                return new NetworkCredential(string.Empty, text).SecurePassword;
            }
            return System.Convert.ChangeType(text, type, System.Globalization.CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// A DataTable prints as one header line listing each column as name:type, then each row on
        /// its own indented line with cells joined by " | ".
        /// </summary>
        private static string Show(object value)
        {
            switch (value)
            {
                case null:
                    return "(null)";
                case System.Data.DataTable table:
                    return $"table of {table.Rows.Count} rows [{string.Join(", ", table.Columns.Cast<System.Data.DataColumn>().Select(c => c.ColumnName + ":" + c.DataType.Name))}]"
                        + string.Concat(table.Rows.Cast<System.Data.DataRow>().Select(r => Environment.NewLine + "    " + string.Join(" | ", r.ItemArray)));
                case IDictionary<string, string> dictionary:
                    return "{" + string.Join(", ", dictionary.Select(p => p.Key + ": " + p.Value)) + "}";
                default:
                    return value.ToString();
            }
        }
    }
}
