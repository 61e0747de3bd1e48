/*
 * Checks that bringing the window to the front logs one foreground action for the open page's
 * address, and that with no page open it logs an error and ends normally rather than throwing.
 */
using QuabeDex;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class BringElvoTixToForegroundTests
    {
        [Fact]
        public void BringsTheElvoTixWindowToTheFront()
        {
            Host.Page("<p>Opgaver</p>");

            Host.Run(new BringElvoTixToForeground());

            Assert.Equal(new[] { "Bring to foreground: " + Host.Url }, Host.Log);
        }

        [Fact]
        public void WithNoElvoTixWindowItLogsAnErrorAndEnds()
        {
            // With open: false the site is set but no browser is opened, so there is no window to
            // attach to.
            Host.Page("<p>Opgaver</p>", open: false);

            Host.Run(new BringElvoTixToForeground());

            Assert.Equal(new[] { "Error: Failed to bring to foreground" }, Host.Log);
        }
    }
}
