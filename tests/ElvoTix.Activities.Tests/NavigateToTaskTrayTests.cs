/*
 * Checks that the task-tray workflow opens the consultant menu and clicks the link named by
 * in_TrayName, falling back to a default tray when none is given. A tray missing from the page
 * stops it with an element-not-found error.
 */
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class NavigateToTaskTrayTests
    {
        /// <summary>
        /// There are two tray links, and with no name passed the first one is expected.
        /// </summary>
        private const string Menu = "<span>Konsulent</span><a href='#1'>Gennemførte rekrutteringer til opfølgning</a><a href='#2'>Nye ordrer</a>";

        [Fact]
        public void OpensTheConsultantMenuThenClicksTheDefaultTray()
        {
            Host.Page(Menu);

            Host.Run(new NavigateToTaskTray());

            Assert.Equal(new[]
            {
                "Info: Start - ElvoTix_NavigateToTaskTray",
                "Click: <webctrl aaname='Konsulent' tag='SPAN' />",
                "Click: <webctrl tag='A' aaname='Gennemførte rekrutteringer til opfølgning' />",
                "Info: End - ElvoTix_NavigateToTaskTray",
            }, Host.Log);
        }

        [Fact]
        public void ATrayThePageLacksFailsNamingTheElement()
        {
            Host.Page(Menu);

            var error = Assert.Throws<ElementNotFoundException>(() => Host.Run(new NavigateToTaskTray(), ("in_TrayName", "Arkiv")));

            // This selector lists tag before aaname, unlike most selectors here, and the check
            // depends on that exact text.
            Assert.Contains("<webctrl tag='A' aaname='Arkiv' />", error.Message);
            // The missing end line shows the run stopped at the error.
            Assert.DoesNotContain("Info: End - ElvoTix_NavigateToTaskTray", Host.Log);
        }
    }
}
