/*
 * Checks that the email workflow clicks through communication, add and company to the email tab,
 * then types the recipient and ticks the checkbox inside the label carrying that name. It then
 * opens the template field, picks the template by its text inside mail_sTemplate, sends and closes
 * the dialog. A template missing from the page stops it before sending.
 */
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class SendEmailTests
    {
        /// <summary>
        /// Two labelled checkboxes let the test prove that only the named recipient is ticked. The
        /// template option sits inside mail_sTemplate, so it is matched by both its parent id and
        /// its text.
        /// </summary>
        private const string Dialog = "<a href='#'>Kommunikation</a><div id='add'><div>Tilføj</div></div><a href='#'>Virksomhed</a>"
            + "<img src='close.png' /><a href='#'>E-Mail</a><input id='mail_sRecipient-input' type='text' />"
            + "<label><input id='jane' type='checkbox' /> Jane Doe</label><label><input id='john' type='checkbox' /> John Smith</label>"
            + "<div id='mail_sTemplate'><input id='mail_sTemplate-input' type='text' /><div>CRM - Statusmail til kunde (Email)</div></div>"
            + "<div id='bMSend'><div>Send</div></div>";

        [Fact]
        public void ClicksThroughToTheMailTicksTheRecipientPicksTheTemplateAndSends()
        {
            var page = Host.Page(Dialog);

            // The recipient is typed into the field and also used as the label text that locates
            // the checkbox.
            Host.Run(new SendEmail(), ("in_Recipient", "Jane Doe"), ("in_Template", "CRM - Statusmail til kunde (Email)"));

            // The Check entry uses two selector levels: first the label whose text matches, then
            // the checkbox input inside it. The close image is clicked only after send.
            Assert.Equal(new[]
            {
                "Info: Start - ElvoTix_SendEmail",
                "Click: <webctrl aaname='Kommunikation' tag='A' />",
                "Click: <webctrl parentid='add' tag='DIV' />",
                "Click: <webctrl aaname='Virksomhed' tag='A' />",
                "Click: <webctrl aaname='E-Mail' tag='A' />",
                "Set value: <webctrl id='mail_sRecipient-input' tag='INPUT' /> = Jane Doe",
                "Check: <webctrl aaname='Jane Doe' tag='LABEL' /><webctrl tag='INPUT' type='checkbox' />",
                "Click: <webctrl id='mail_sTemplate-input' tag='INPUT' />",
                "Click: <webctrl aaname='CRM - Statusmail til kunde (Email)' parentid='mail_sTemplate' tag='DIV' />",
                "Click: <webctrl parentid='bMSend' tag='DIV' />",
                "Click: <webctrl tag='IMG' />",
                "Info: End - ElvoTix_SendEmail",
            }, Host.Log);
            Assert.Equal("Jane Doe", (string)Host.Element(page, "mail_sRecipient-input").Attribute("value"));
            Assert.Equal("checked", (string)Host.Element(page, "jane").Attribute("checked"));
            // The other recipient's checkbox stays unticked.
            Assert.Null(Host.Element(page, "john").Attribute("checked"));
        }

        [Fact]
        public void ATemplateThePageLacksEndsInAnErrorNamingIt()
        {
            Host.Page(Dialog);

            var error = Assert.Throws<ElementNotFoundException>(() => Host.Run(new SendEmail(), ("in_Recipient", "Jane Doe"), ("in_Template", "CRM - Nyhedsbrev (Email)")));

            Assert.Contains("aaname='CRM - Nyhedsbrev (Email)'", error.Message);
            // Send was never clicked, so the run stopped before any mail would go out.
            Assert.DoesNotContain("Click: <webctrl parentid='bMSend' tag='DIV' />", Host.Log);
        }
    }
}
