/*
 * Checks that the login workflow opens a browser, types the user name and password and submits the
 * form. The URL and credential come from the arguments or, when neither is given, from a default
 * login address and the ElvoTix_Credential asset. Without a user name and without the asset it
 * fails before any browser opens.
 */
using System;
using System.Net;
using QuabeDex;
using UiPath.Core.Activities;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class LoginTests
    {
        private const string Form = "<input id='user' type='text' /><input id='pass' type='password' /><button id='submit'><span>Log ind</span></button>";

        /// <summary>
        /// Each template takes the user as {0} and the URL as {1} through string.Format. The
        /// password never reaches the log, only asterisks do.
        /// </summary>
        private static readonly string[] Steps =
        {
            "Info: Start - ElvoTix_Login",
            "Open browser: {1}",
            "Set value: <webctrl tag='INPUT' type='text' /> = {0}",
            "Type secure text: <webctrl tag='INPUT' type='password' /> = ********",
            "Click: <webctrl parentid='submit' tag='SPAN' />",
            "Info: End - ElvoTix_Login",
        };

        /// <summary>
        /// Compares the whole formatted log, the values typed into the page, and the first
        /// browser's address.
        /// </summary>
        private static void AssertLoggedInAs(System.Xml.Linq.XDocument page, string user, string password, string url = Host.Url)
        {
            Assert.Equal(Array.ConvertAll(Steps, s => string.Format(s, user, url)), Host.Log);
            Assert.Equal(user, (string)Host.Element(page, "user").Attribute("value"));
            Assert.Equal(password, (string)Host.Element(page, "pass").Attribute("value"));
            Assert.Equal(url, Robot.Browsers[0].Url);
        }

        [Fact]
        public void OpensTheBrowserAtTheUrlTypesTheArgumentsAndLogsIn()
        {
            var page = Host.Page(Form, open: false);

            // The password is passed as a SecureString taken from a NetworkCredential. The
            // workflow returns no outputs.
            var outputs = Host.Run(new Login(), ("in_Url", Host.Url), ("in_Username", "anna"), ("in_Password", new NetworkCredential("", "hemmelig").SecurePassword));

            AssertLoggedInAs(page, "anna", "hemmelig");
            Assert.Empty(outputs);
        }

        [Fact]
        public void WithNoArgumentsItOpensTheDefaultAddressAndLogsInWithTheRobotCredential()
        {
            var page = Host.Page(Form, open: false);
            // Both the user name and the password come from this asset when no arguments are
            // given.
            Robot.Assets["ElvoTix_Credential"] = new NetworkCredential("robot", "kodeord1");

            Host.Run(new Login());

            AssertLoggedInAs(page, "robot", "kodeord1", "https://elvotix.example/isak/?module=user&page=Authentication&action=login");
        }

        [Fact]
        public void WithNeitherAndNoCredentialAssetItFailsBeforeOpeningTheBrowser()
        {
            Host.Page(Form, open: false);

            // in_Url alone is not enough: without a user name the asset is required, and its
            // absence throws an error that names it.
            var error = Assert.Throws<InvalidOperationException>(() => Host.Run(new Login(), ("in_Url", Host.Url)));

            Assert.Contains("ElvoTix_Credential", error.Message);
            // Only the start line is logged and no browser exists, so the failure comes before any
            // browser step.
            Assert.Equal(new[] { "Info: Start - ElvoTix_Login" }, Host.Log);
            Assert.Empty(Robot.Browsers);
        }
    }
}
