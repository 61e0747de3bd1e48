/*
 * Checks that opening a case clicks the link whose text is the order number and stops once the
 * pop-up shows. An order number missing from the page ends, after retries, in
 * ElementNotFoundException.
 */
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class OpenCaseByOrderNoTests
    {
        /// <summary>
        /// The modal div is always present, so the pop-up check succeeds after the first click.
        /// </summary>
        private const string Orders = "<table><tr><td><a href='#1'>1001901</a></td></tr><tr><td><a href='#2'>1001902</a></td></tr></table><div class='modal'>Sag</div>";

        [Fact]
        public void ClicksTheOrderOnceWhenThePopUpShows()
        {
            Host.Page(Orders);

            Host.Run(new OpenCaseByOrderNo(), ("in_OrderNo", "1001902"));

            // Exactly one click is logged, which shows no retry happened once the pop-up showed.
            Assert.Equal(new[]
            {
                "Info: Start - ElvoTix_OpenCaseByOrderNo",
                "Info: Opening 1001902",
                "Click: <webctrl aaname='1001902' tag='A' />",
                "Info: End - ElvoTix_OpenCaseByOrderNo",
            }, Host.Log);
        }

        [Fact]
        public void AnOrderThePageLacksFailsAfterTheRetries()
        {
            Host.Page(Orders);

            var error = Assert.Throws<ElementNotFoundException>(() => Host.Run(new OpenCaseByOrderNo(), ("in_OrderNo", "1009999")));

            Assert.Contains("<webctrl aaname='1009999' tag='A' />", error.Message);
            // No click is logged at all, because the link was never found, and the error escapes
            // before the end line.
            Assert.Equal(new[] { "Info: Start - ElvoTix_OpenCaseByOrderNo", "Info: Opening 1009999" }, Host.Log);
        }
    }
}
