/*
 * Checks that the special-term workflow opens the company's identity card by in_CompanyID, ticks
 * the checkbox whose value equals in_SpecialTermId and saves. It reports success only when the
 * saved message is on the page.
 */
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class AddSpecialTermToCompanyTests
    {
        /// <summary>
        /// The checkbox is tied to the term by its value attribute, not its id. The save button is
        /// reached through its parent's id.
        /// </summary>
        private const string Card = "<input id='term' type='checkbox' value='1000009' /><div id='submit'><div>Gem</div></div>";

        [Fact]
        public void TicksTheTermSavesAndReportsItSaved()
        {
            var page = Host.Page("<div>Virksomhed gemt.</div>" + Card);

            var outputs = Host.Run(new AddSpecialTermToCompany(), ("in_SpecialTermId", "1000009"), ("in_CompanyID", "1022540"));

            // The first browser's address is built from in_CompanyID.
            Assert.Equal("https://elvotix.example/isak/?module=company&page=IdentityCard&action=edit&companyId=1022540", Robot.Browsers[0].Url);
            Assert.Equal("checked", (string)Host.Element(page, "term").Attribute("checked"));
            // Saving is the last logged step.
            Assert.Equal("Click: <webctrl parentid='submit' tag='DIV' />", Host.Log[^1]);
            Assert.True((bool)outputs["out_SuccessFullyAdded"]);
        }

        [Fact]
        public void WhenTheSavedMessageDoesNotShowItReportsNotSaved()
        {
            // Without the "Virksomhed gemt." text the output is false, yet the run does not fail.
            Host.Page(Card);

            var outputs = Host.Run(new AddSpecialTermToCompany(), ("in_SpecialTermId", "1000009"), ("in_CompanyID", "1022540"));

            Assert.False((bool)outputs["out_SuccessFullyAdded"]);
        }
    }
}
