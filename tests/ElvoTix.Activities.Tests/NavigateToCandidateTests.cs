/*
 * Checks that navigating to a candidate opens the card address built from in_CandidateID, and that
 * out_CandidateNotExist is true only when the not-found heading is on the page.
 */
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class NavigateToCandidateTests
    {
        [Fact]
        public void OpensTheCandidatesCardAndFindsTheCandidate()
        {
            // Any card content without that heading counts as the candidate existing.
            Host.Page("<h2>Stamkort</h2><input id='firstName' type='text' value='Mette' />");

            var outputs = Host.Run(new NavigateToCandidate(), ("in_CandidateID", "1206292"));

            Assert.Equal("https://elvotix.example/isak/?module=candidate&page=IdentityCard&action=edit&candidateId=1206292", Robot.Browsers[0].Url);
            Assert.False((bool)outputs["out_CandidateNotExist"]);
        }

        [Fact]
        public void WhenTheNotFoundHeadingShowsTheCandidateDoesNotExist()
        {
            Host.Page("<h1>Kandidaten findes ikke</h1>");

            var outputs = Host.Run(new NavigateToCandidate(), ("in_CandidateID", "1206292"));

            Assert.True((bool)outputs["out_CandidateNotExist"]);
        }
    }
}
