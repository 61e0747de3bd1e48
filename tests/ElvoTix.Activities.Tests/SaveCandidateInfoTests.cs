/*
 * Checks the candidate save step: it clicks save, then reads the flash message. An info message
 * means success. A validation message means failure, with its text returned as
 * out_ValidationErrors. Neither message means failure with a fixed text. in_ThrowOnSaveError turns
 * a failure into an ApplicationException.
 */
using System;
using QuabeDex;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class SaveCandidateInfoTests
    {
        private const string Form = "<form id='candidate'><div id='submit'><div>Gem</div></div></form>";

        /// <summary>
        /// The validation text starts with a prefix that the workflow removes, as the expected
        /// output shows.
        /// </summary>
        private const string Invalid = "<div id='validationMessage'>Valideringsproblemer: Telefon mangler</div>" + Form;

        [Fact]
        public void ClicksSaveAndReportsSuccessWhenTheInfoMessageSaysSaved()
        {
            Host.Page("<div id='infoMessage'>Kandidat gemt.</div>" + Form);

            var outputs = Host.Run(new SaveCandidateInfo());

            Assert.Equal(new[] { "Click: <webctrl parentid='submit' tag='DIV' />" }, Host.Log);
            Assert.True((bool)outputs["out_SaveSuccess"]);
            // On success the errors output is null rather than empty.
            Assert.Null(outputs["out_ValidationErrors"]);
        }

        [Fact]
        public void AValidationMessageGivesFailureAndItsText()
        {
            Host.Page(Invalid);

            var outputs = Host.Run(new SaveCandidateInfo());

            Assert.False((bool)outputs["out_SaveSuccess"]);
            // The "Valideringsproblemer: " prefix is cut off, which leaves only the problem
            // itself.
            Assert.Equal("Telefon mangler", outputs["out_ValidationErrors"]);
            Assert.Contains("Trace: Validation Errors: Telefon mangler", Host.Log);
        }

        [Fact]
        public void WithThrowOnSaveErrorAFailedSaveThrows()
        {
            Host.Page(Invalid);

            var error = Assert.Throws<ApplicationException>(() => Host.Run(new SaveCandidateInfo(), ("in_ThrowOnSaveError", true)));

            // The exception does not carry the validation text.
            Assert.Equal("Could not save candidate", error.Message);
        }

        [Fact]
        public void WithNeitherMessageItReportsThatNoFlashMessageExists()
        {
            Host.Page(Form);

            var outputs = Host.Run(new SaveCandidateInfo());

            Assert.False((bool)outputs["out_SaveSuccess"]);
            // Without either message the save still counts as failed, and the reason is returned
            // as text instead of thrown.
            Assert.Equal("No flash message exists", outputs["out_ValidationErrors"]);
            Assert.Contains("Trace: FlashMessage element not found", Host.Log);
        }
    }
}
