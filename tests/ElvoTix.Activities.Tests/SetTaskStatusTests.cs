/*
 * Tests the SetTaskStatus activity on a page with a Stamkort link, a taskStatus select of two
 * options and a submit div. The success test checks the full ordered log: the link is clicked, the
 * select is opened, the option is picked, and the submit is clicked between the Start and End
 * lines. An absent option throws ElementNotFoundException naming that status.
 */
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class SetTaskStatusTests
    {
        private const string Status = "Gennemført rekruttering - RPA opfølgning";

        /// <summary>
        /// The option text must equal in_Status exactly because the option is matched by aaname.
        /// The inner div is what the parentid='submit' DIV click targets.
        /// </summary>
        private const string Page = "<a href='#'>Stamkort</a><select id='taskStatus'><option>Åben</option><option>" + Status + "</option></select>"
            + "<div id='submit'><div>Gem</div></div>";

        [Fact]
        public void LogsTheStatusThenPicksItFromTheDropdownAndSaves()
        {
            Host.Page(Page);

            Host.Run(new SetTaskStatus(), ("in_Status", Status));

            Assert.Equal(new[]
            {
                "Info: Start - ElvoTix_SetTaskStatus",
                "Click: <webctrl aaname='Stamkort' tag='A' />",
                "Info: Setting task status to: " + Status,
                "Click: <webctrl id='taskStatus' tag='SELECT' />",
                "Click: <webctrl aaname='" + Status + "' parentid='taskStatus' tag='OPTION' />",
                "Click: <webctrl parentid='submit' tag='DIV' />",
                "Info: End - ElvoTix_SetTaskStatus",
            }, Host.Log);
        }

        [Fact]
        public void AStatusThePageLacksEndsInAnErrorNamingIt()
        {
            Host.Page(Page);

            var error = Assert.Throws<ElementNotFoundException>(() => Host.Run(new SetTaskStatus(), ("in_Status", "Lukket")));

            Assert.Contains("aaname='Lukket'", error.Message);
            // The missing End line shows the run stopped at the option lookup.
            Assert.DoesNotContain("Info: End - ElvoTix_SetTaskStatus", Host.Log);
        }
    }
}
