/*
 * Tests the SetCandidateStatus activity against a page built from an HTML string: a status card
 * whose input holds the current value and whose child divs list the choices, optionally followed
 * by the saved notice. Each test loads the page, runs the activity with a candidate id and target
 * status, then checks the recorded log or the thrown error. Success logs the change, clicks the
 * matching div and prompts to save. Without the notice the run fails after the prompt. An unknown
 * status fails before any click or prompt.
 */
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class SetCandidateStatusTests
    {
        /// <summary>
        /// The input's value becomes the "from" status in the logged change, and the click selector
        /// finds the child divs by aaname under parentid courseStatus.
        /// </summary>
        private const string Card = "<div id='courseStatus'><input id='courseStatus-input' type='text' value='B - Passiv vikar' />"
            + "<div>A - Aktiv vikar - 3 Bronze, ROV</div><div>B - Passiv vikar</div></div>";

        private const string SavedNotice = "<div id='infoMessage'>Kandidat gemt.</div>";

        [Fact]
        public void OpensTheCardLogsTheChangeClicksTheNewStatusAndAsksToSave()
        {
            Host.Page(Card + SavedNotice);

            Host.Run(new SetCandidateStatus(), ("in_CandidateId", "1138192"), ("in_NewStatus", "A - Aktiv vikar - 3 Bronze, ROV"));

            // The whole log is compared as an ordered sequence, so any extra, missing or reordered
            // step fails the test.
            Assert.Equal(new[]
            {
                "Inject script: " + Host.Url,
                "Navigate to: https://elvotix.example/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=1138192",
                "Info: Changing candidate 1138192 status from \"B - Passiv vikar\" to \"A - Aktiv vikar - 3 Bronze, ROV\"",
                "Click: <webctrl aaname='A - Aktiv vikar - 3 Bronze, ROV' parentid='courseStatus' tag='DIV' />",
                "Message box: save?",
            }, Host.Log);
        }

        [Fact]
        public void ASaveWhoseNoticeNeverAppearsEndsInAnError()
        {
            Host.Page(Card);

            var error = Assert.Throws<System.Exception>(() => Host.Run(new SetCandidateStatus(), ("in_CandidateId", "1138192"), ("in_NewStatus", "A - Aktiv vikar - 3 Bronze, ROV")));

            Assert.Equal("Could not save candidate status", error.Message);
            // [^1] is the last log entry, so nothing else is logged between the save prompt and
            // the error.
            Assert.Equal("Message box: save?", Host.Log[^1]);
        }

        [Fact]
        public void AStatusThePageLacksEndsInAnErrorNamingIt()
        {
            Host.Page(Card);

            var error = Assert.Throws<ElementNotFoundException>(() => Host.Run(new SetCandidateStatus(), ("in_CandidateId", "1138192"), ("in_NewStatus", "D - Ukendt")));

            Assert.Contains("aaname='D - Ukendt'", error.Message);
            // Neither a click nor a prompt is logged, so the missing status is caught before the
            // page is touched.
            Assert.DoesNotContain(Host.Log, l => l.StartsWith("Click: ") || l.StartsWith("Message box: "));
        }
    }
}
