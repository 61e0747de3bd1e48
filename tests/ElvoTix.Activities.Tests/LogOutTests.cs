/*
 * Checks that the logout workflow opens the user menu, clicks log out, waits for the login field
 * and closes the window. When the field never appears it retries, kills the browser process and
 * still ends. With no page open it ends quietly.
 */
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class LogOutTests
    {
        /// <summary>
        /// The menu holds only the two links that are clicked. The login field is added only in the
        /// test where logout succeeds.
        /// </summary>
        private const string Menu = "<a class='dropdown-toggle' href='#'>Anna</a><a href='#'>Log Ud</a>";

        [Fact]
        public void LogsOutThroughTheMenuAndClosesTheBrowser()
        {
            Host.Page(Menu + "<input id='inputUsername' type='text' />");

            Host.Run(new LogOut());

            Assert.Equal(new[]
            {
                "Info: Start - ElvoTix_LogOut",
                "Click: <webctrl class='dropdown-toggle' tag='A' />",
                "Click: <webctrl aaname='Log Ud' tag='A' />",
                "Close window: " + Host.Url,
                "Info: End - ElvoTix_LogOut",
            }, Host.Log);
            Assert.False(Robot.Browsers[0].IsOpen);
        }

        [Fact]
        public void WhenTheLoginFieldNeverShowsItRetriesThenForceClosesAndStillEnds()
        {
            Host.Page(Menu);

            Host.Run(new LogOut());

            // Each attempt makes two clicks, so four clicks shows the menu sequence ran twice.
            Assert.Equal(4, Host.Log.FindAll(l => l.StartsWith("Click: ")).Count);
            Assert.Contains("Kill process: Firefox.exe (" + Host.Url + ")", Host.Log);
            // The window is ended by killing the process, not by closing it.
            Assert.DoesNotContain(Host.Log, l => l.StartsWith("Close window"));
            // The end line is still logged last, so the failed wait is not raised as an error.
            Assert.Equal("Info: End - ElvoTix_LogOut", Host.Log[^1]);
            Assert.False(Robot.Browsers[0].IsOpen);
        }

        [Fact]
        public void WithNoElvoTixPageOpenTheAttachFailsQuietly()
        {
            Host.Page(Menu, open: false);

            Host.Run(new LogOut());

            // Only the start and end lines are logged: the failed attach leaves no error line.
            Assert.Equal(new[] { "Info: Start - ElvoTix_LogOut", "Info: End - ElvoTix_LogOut" }, Host.Log);
        }
    }
}
