/*
 * Checks that the candidate-log workflow navigates to the candidate's log book by in_CandidateId,
 * raises the page size to 250, extracts the event table and types its first column as DateTime.
 * Rows whose date text does not parse are dropped. LogBook builds the page from the given date
 * strings, so each test decides exactly which rows exist.
 */
using System;
using System.Data;
using System.Linq;
using QuabeDex;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class ExtractCandidateLogTests
    {
        /// <summary>
        /// Each date becomes one row whose event text is numbered from 1, so a dropped row shows up
        /// as a gap in the numbering. The page-size field starts at 25 so the test can see the
        /// workflow change it.
        /// </summary>
        private static string LogBook(params string[] dates)
        {
            return "<input id='pageSizeInput' type='text' value='25' /><span id='pageSizeApply'>Vis</span>"
                + "<table id='eventList'><tr><th>Dato</th><th>Hændelse</th><th>Bruger</th></tr>"
                + string.Concat(dates.Select((date, i) => $"<tr><td>{date}</td><td>Hændelse {i + 1}</td><td>Anna</td></tr>"))
                + "</table>";
        }

        [Fact]
        public void ReadsTheCandidatesLogBookWithTheFirstColumnAsDates()
        {
            var page = Host.Page(LogBook("05.03.24-14:30", "12.02.24-09:05"));

            var table = (DataTable)Host.Run(new ExtractCandidateLog(), ("in_CandidateId", "1190864"))["out_LogsDT"];

            // The script is injected at the starting page before navigating. The new page size is
            // written and then applied by clicking, and extraction comes last.
            Assert.Equal(new[]
            {
                "Inject script: " + Host.Url,
                "Navigate to: https://elvotix.example/isak/?module=candidate&page=LogBook&action=index&candidateId=1190864",
                "Set value: <webctrl id='pageSizeInput' tag='INPUT' /> = 250",
                "Click: <webctrl id='pageSizeApply' tag='SPAN' />",
                "Extract data: 2 rows",
            }, Host.Log);
            Assert.Equal("250", (string)Host.Element(page, "pageSizeInput").Attribute("value"));
            Assert.Equal(new[] { "Dato", "Hændelse", "Bruger" }, table.Columns.Cast<DataColumn>().Select(c => c.ColumnName));
            // The first column is converted, not left as text, and the other columns keep their
            // header names.
            Assert.Equal(typeof(DateTime), table.Columns[0].DataType);
            // The expected value shows how the text is read: day, month, two-digit year, then hour
            // and minute after the dash.
            Assert.Equal(new object[] { new DateTime(2024, 3, 5, 14, 30, 0), "Hændelse 1", "Anna" }, table.Rows[0].ItemArray);
            Assert.Equal(new DateTime(2024, 2, 12, 9, 5, 0), table.Rows[1][0]);
        }

        [Fact]
        public void DropsTheRowWhoseDateDoesNotParse()
        {
            // "i går" does not fit that pattern, so the middle row is dropped while rows 1 and 3
            // remain.
            Host.Page(LogBook("05.03.24-14:30", "i går", "12.02.24-09:05"));

            var table = (DataTable)Host.Run(new ExtractCandidateLog(), ("in_CandidateId", "1190864"))["out_LogsDT"];

            Assert.Equal(new[] { "Hændelse 1", "Hændelse 3" }, table.Rows.Cast<DataRow>().Select(r => (string)r["Hændelse"]));
        }
    }
}
