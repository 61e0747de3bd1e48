/*
 * Checks that the add-activity workflow clicks through the menu to the activity dialog, picks the
 * default activity type, ticks the recipient's checkbox and saves. It also checks that a missing
 * recipient stops the run with an element-not-found error. Each test builds its page with
 * Host.Page, which resets the robot first, then runs the workflow through Host.Run and compares
 * the robot's log and the parsed page.
 */
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class AddActivityTests
    {
        /// <summary>
        /// The markup holds one element for each click in the expected log, in the same order. The
        /// checkbox is matched by its aria-label, which carries the recipient's name. The ampersand
        /// is escaped so that XDocument.Parse accepts the markup.
        /// </summary>
        private const string Page = "<a href='#'>Stamkort</a><a id='infoCompany' href='#'>Firma</a><a href='#'>Log</a>"
            + "<button>Tilføj</button><ul><li>CRM - Opfølgning på løst rekrutteringsopgave</li></ul>"
            + "<input type='checkbox' id='jane' aria-label='Jane Doe' /><button>Tilføj &amp; luk</button>";

        [Fact]
        public void AddsTheDefaultActivityTypeForTheRecipient()
        {
            var page = Host.Page(Page);

            Host.Run(new AddActivity(), ("in_Recipient", "Jane Doe"));

            // No activity type is passed in, so the list item clicked is the workflow's default.
            // The log must match entry for entry, the start and end lines included.
            Assert.Equal(new[]
            {
                "Info: Start - ElvoTix_AddActivity",
                "Click: <webctrl aaname='Stamkort' tag='A' />",
                "Click: <webctrl id='infoCompany' tag='A' />",
                "Click: <webctrl aaname='Log' tag='A' />",
                "Click: <webctrl aaname='Tilføj' tag='BUTTON' />",
                "Click: <webctrl aaname='CRM - Opfølgning på løst rekrutteringsopgave' tag='LI' />",
                "Check: <webctrl aaname='Jane Doe' tag='INPUT' type='checkbox' />",
                "Click: <webctrl aaname='Tilføj &amp; luk' tag='BUTTON' />",
                "Info: End - ElvoTix_AddActivity",
            }, Host.Log);
            // Host.Element uses Single, so it throws unless exactly one element has that id. The
            // Check step is what writes "checked" into the parsed page.
            Assert.Equal("checked", (string)Host.Element(page, "jane").Attribute("checked"));
        }

        [Fact]
        public void ARecipientThePageLacksEndsInAnErrorNamingIt()
        {
            Host.Page(Page);

            // The page has no checkbox labelled with this name, so the selector built from
            // in_Recipient fails.
            var error = Assert.Throws<ElementNotFoundException>(() => Host.Run(new AddActivity(), ("in_Recipient", "John Smith")));

            // The error must quote the aaname the workflow looked for, which shows that the
            // selector came from the argument.
            Assert.Contains("aaname='John Smith'", error.Message);
            // The end line is absent, which shows the error stopped the workflow instead of being
            // swallowed.
            Assert.DoesNotContain("Info: End - ElvoTix_AddActivity", Host.Log);
        }
    }
}
