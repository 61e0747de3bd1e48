/*
 * Checks that the working-hours workflow opens a candidate's card, ticks one checkbox for each
 * type id in in_WorkingHours, leaves the other checkboxes alone and saves. With
 * in_ThrowOnSaveError set, a validation message after saving becomes an ApplicationException. The
 * page holds both the checkboxes and the flash message that the save step reads.
 */
using System;
using System.Linq;
using QuabeDex;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class AddWorkingHoursTests
    {
        /// <summary>
        /// The three checkboxes share one name and differ only by value, and the workflow selects
        /// them by that value. The ids exist so that the test can read the checkboxes back.
        /// </summary>
        private const string Card = "<input id='wh1000481' name='staffingActivityTypes[]' type='checkbox' value='1000481' />"
            + "<input id='wh1000484' name='staffingActivityTypes[]' type='checkbox' value='1000484' />"
            + "<input id='wh1000490' name='staffingActivityTypes[]' type='checkbox' value='1000490' />"
            + "<div id='submit'><div>Gem</div></div>";

        [Fact]
        public void OpensTheCandidateTicksEachWorkingHourTypeAndSaves()
        {
            var page = Host.Page(Card + "<div id='infoMessage'>Kandidat gemt.</div>");

            // The ids are given out of page order, 1000484 before 1000481.
            Host.Run(new AddWorkingHours(), ("in_CandidateID", "1206292"), ("in_WorkingHours", new[] { "1000484", "1000481" }));

            // The log shows the checkboxes ticked in the order given, not in page order.
            Assert.Equal(new[]
            {
                "Navigate to: https://elvotix.example/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=1206292",
                "Check: <webctrl name='staffingActivityTypes[]' tag='INPUT' type='checkbox' value='1000484' />",
                "Check: <webctrl name='staffingActivityTypes[]' tag='INPUT' type='checkbox' value='1000481' />",
                "Click: <webctrl parentid='submit' tag='DIV' />",
            }, Host.Log.Where(l => !l.StartsWith("Inject script") && !l.StartsWith("Trace")));
            Assert.Equal("checked", (string)Host.Element(page, "wh1000484").Attribute("checked"));
            // 1000490 was not asked for, so it keeps no checked attribute.
            Assert.Null(Host.Element(page, "wh1000490").Attribute("checked"));
        }

        [Fact]
        public void WithThrowOnSaveErrorAFailedSaveFailsTheJob()
        {
            // A validationMessage in place of an infoMessage makes the save count as failed.
            Host.Page(Card + "<div id='validationMessage'>Valideringsproblemer: Telefon mangler</div>");

            var error = Assert.Throws<ApplicationException>(() => Host.Run(new AddWorkingHours(),
                ("in_CandidateID", "1206292"), ("in_WorkingHours", new[] { "1000484" }), ("in_ThrowOnSaveError", true)));

            // The message must match exactly, not just contain the text.
            Assert.Equal("Could not save candidate", error.Message);
        }
    }
}
