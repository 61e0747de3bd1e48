/*
 * Checks that the hostname workflow returns and logs only the scheme and host of the open page's
 * address, dropping path and query, and that it throws ElementNotFoundException when no page is
 * open.
 */
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class GetHostnameTests
    {
        [Fact]
        public void ReturnsAndLogsTheOriginOfTheOpenPage()
        {
            Host.Page("<p>Kandidater</p>", url: "https://elvotix.example/isak/?module=candidate");

            var outputs = Host.Run(new GetHostname());

            Assert.Equal("https://elvotix.example", outputs["out_Hostname"]);
            Assert.Contains("Trace: Hostname: https://elvotix.example", Host.Log);
        }

        [Fact]
        public void WithNoElvoTixPageOpenItFails()
        {
            Host.Page("<p>Kandidater</p>", open: false);

            Assert.Throws<ElementNotFoundException>(() => Host.Run(new GetHostname()));
        }
    }
}
