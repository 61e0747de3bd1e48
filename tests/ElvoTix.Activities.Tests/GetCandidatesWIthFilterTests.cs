/*
 * Checks that the candidate-search workflow applies filters on the search form, sets the page size
 * to 250 and returns a table with the columns ID, Link and Navn. The table has one row per result
 * link, and the ID is taken from the link's candidateId parameter. With no in_Filters the workflow
 * ticks a default list option; a given text filter is typed into the field under its label
 * instead. Search and Results share one page, so the same document serves both the form and the
 * results.
 */
using System.Collections.Generic;
using System.Data;
using System.Linq;
using QuabeDex;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class GetCandidatesWIthFilterTests
    {
        /// <summary>
        /// Each filter has a label block followed by a block holding its inputs. The By test shows
        /// that the workflow finds the field by the label text. The list option's text follows its
        /// checkbox inside the same div.
        /// </summary>
        private const string Search =
            "<span>Kandidat</span>" +
            "<div id='searchFilters'>" +
            "<div id='status-label'><label>Forløbsstatus</label></div>" +
            "<div id='status'><ul><li><div><input id='status-A' type='checkbox' />A - Ny Vikar, ROV</div></li></ul></div>" +
            "<div id='city-label'><label>By</label></div>" +
            "<div id='city'><input id='city-input' type='text' /></div>" +
            "<div id='submitSearch'><div>Søg</div></div>" +
            "</div>";

        /// <summary>
        /// Each result row's second cell holds a link whose candidateId value becomes the row's ID.
        /// The ampersands are escaped so that the markup parses.
        /// </summary>
        private const string Results =
            "<input id='pageSizeInput' type='text' /><span id='pageSizeApply'>Vis</span>" +
            "<table><tbody>" +
            "<tr><td /><td><a href='/isak/?module=candidate&amp;candidateId=1190864'>Anna Jensen</a></td></tr>" +
            "<tr><td /><td><a href='/isak/?module=candidate&amp;candidateId=1191002'>Carla Holm</a></td></tr>" +
            "</tbody></table>";

        /// <summary>
        /// Casts the out_CandidateDT output, which throws if the workflow returned another type.
        /// </summary>
        private static DataTable Candidates(IDictionary<string, object> outputs)
        {
            return (DataTable)outputs["out_CandidateDT"];
        }

        [Fact]
        public void TicksTheDefaultListFilterAndReturnsTheResultsWithTheirCandidateNumbers()
        {
            var page = Host.Page(Search + Results);

            DataTable table = Candidates(Host.Run(new GetCandidatesWIthFilter()));

            // The IDs come back as strings and in page order.
            Assert.Equal(new[] { "1190864", "1191002" }, table.Rows.Cast<DataRow>().Select(r => r["ID"]));
            Assert.Equal("checked", (string)Host.Element(page, "status-A").Attribute("checked"));
            // The page-size input started with no value, so the 250 was written by the workflow.
            Assert.Equal("250", (string)Host.Element(page, "pageSizeInput").Attribute("value"));
            // The result count is the last entry logged.
            Assert.Equal("Trace: Found 2 results", Host.Log[^1]);
        }

        [Fact]
        public void TypesTheValueOfATextFilterIntoItsField()
        {
            var page = Host.Page(Search + Results);

            // Passing any filter dictionary replaces the default, so the list option stays
            // unticked.
            Host.Run(new GetCandidatesWIthFilter(), ("in_Filters", new Dictionary<string, string> { ["By"] = "Aarhus" }));

            Assert.Equal("Aarhus", (string)Host.Element(page, "city-input").Attribute("value"));
            Assert.Null(Host.Element(page, "status-A").Attribute("checked"));
        }

        [Fact]
        public void WithNoResultsItReturnsTheEmptyTableOfTheSchema()
        {
            // The noResults cell is not counted as a result row.
            Host.Page(Search + "<table><tbody><tr><td class='noResults'>Ingen kandidater fundet</td></tr></tbody></table>");

            DataTable table = Candidates(Host.Run(new GetCandidatesWIthFilter()));

            Assert.Empty(table.Rows);
            // The empty table still has all three columns, so callers can rely on its schema.
            Assert.Equal(new[] { "ID", "Link", "Navn" }, table.Columns.Cast<DataColumn>().Select(c => c.ColumnName));
            Assert.Equal("Trace: Found 0 results", Host.Log[^1]);
        }
    }
}
