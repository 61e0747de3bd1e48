/*
 * Checks that the order-info workflow reads a table of header cells and value cells into a
 * dictionary keyed by the upper-cased header, and logs all pairs on one dump line.
 */
using System.Collections.Generic;
using QuabeDex;
using Xunit;

namespace ElvoTix.Activities.Tests
{
    public class ExtractOrderInfoTests
    {
        /// <summary>
        /// Only the body rows vary between tests. The head row inside thead never becomes an entry.
        /// </summary>
        private static string Table(string rows)
        {
            return "<table><thead><tr><th>Felt</th><th>Værdi</th></tr></thead><tbody>" + rows + "</tbody></table>";
        }

        [Fact]
        public void ReadsEachFieldOfTheOrderTableUnderItsUpperCasedName()
        {
            Host.Page(Table("<tr><th>Ordrenr</th><td>4711</td></tr><tr><th>Kunde</th><td>Hansen Byg ApS</td></tr><tr><th>Stilling</th><td>Tømrer</td></tr>"));

            var outputs = Host.Run(new ExtractOrderInfo());

            // Each key is upper-cased, so Ordrenr becomes ORDRENR. The dump lists the pairs in row
            // order as key, colon, value, joined by a comma and a space.
            Assert.Equal(new Dictionary<string, string> { ["ORDRENR"] = "4711", ["KUNDE"] = "Hansen Byg ApS", ["STILLING"] = "Tømrer" }, outputs["out_OrderData"]);
            Assert.Contains("Info: Order dump: ORDRENR: 4711, KUNDE: Hansen Byg ApS, STILLING: Tømrer", Host.Log);
        }

        [Fact]
        public void AnEmptyTableGivesAnEmptyDictionary()
        {
            Host.Page(Table(string.Empty));

            var outputs = Host.Run(new ExtractOrderInfo());

            Assert.Empty((Dictionary<string, string>)outputs["out_OrderData"]);
            // With no rows the dump line is still logged, with nothing after its prefix.
            Assert.Contains("Info: Order dump: ", Host.Log);
        }
    }
}
