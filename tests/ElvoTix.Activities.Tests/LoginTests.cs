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

        private static readonly string[] Steps =
        {
            "Info: Start - ElvoTix_Login",
            "Open browser: " + Host.Url,
            "Set value: <webctrl tag='INPUT' type='text' /> = {0}",
            "Type secure text: <webctrl tag='INPUT' type='password' /> = ********",
            "Click: <webctrl parentid='submit' tag='SPAN' />",
            "Info: End - ElvoTix_Login",
        };

        private static void AssertLoggedInAs(System.Xml.Linq.XDocument page, string user, string password)
        {
            Assert.Equal(Array.ConvertAll(Steps, s => string.Format(s, user)), Host.Log);
            Assert.Equal(user, (string)Host.Element(page, "user").Attribute("value"));
            Assert.Equal(password, (string)Host.Element(page, "pass").Attribute("value"));
            Assert.Equal(Host.Url, Robot.Browsers[0].Url);
        }

        [Fact]
        public void OpensTheBrowserAtTheUrlTypesTheArgumentsAndLogsIn()
        {
            var page = Host.Page(Form, open: false);

            var outputs = Host.Run(new Login(), ("in_Url", Host.Url), ("in_Username", "anna"), ("in_Password", new NetworkCredential("", "hemmelig").SecurePassword));

            AssertLoggedInAs(page, "anna", "hemmelig");
            Assert.Empty(outputs);
        }

        [Fact]
        public void WithNeitherUserNameNorPasswordItLogsInWithTheRobotCredential()
        {
            var page = Host.Page(Form, open: false);
            Robot.Assets["ElvoTix_Credential"] = new NetworkCredential("robot", "kodeord1");

            Host.Run(new Login(), ("in_Url", Host.Url));

            AssertLoggedInAs(page, "robot", "kodeord1");
        }

        [Fact]
        public void WithNeitherAndNoCredentialAssetItFailsBeforeOpeningTheBrowser()
        {
            Host.Page(Form, open: false);

            var error = Assert.Throws<InvalidOperationException>(() => Host.Run(new Login(), ("in_Url", Host.Url)));

            Assert.Contains("ElvoTix_Credential", error.Message);
            Assert.Equal(new[] { "Info: Start - ElvoTix_Login" }, Host.Log);
            Assert.Empty(Robot.Browsers);
        }
    }
}
