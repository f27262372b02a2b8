/*
 * Checks how AuftragViewModel lists orders from the local database: all of them, those of one
 * project, and a search within that project's list.
 */
using System.Linq;
using Xunit;
using Zeiterfassung.Models;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Mobile.Tests
{
    public class ListTests : LocalDbTest
    {
        [Fact]
        public void OrdersAllByProjectAndSearched()
        {
            // Stored the way the settings update stores the server's list.
            Db.UpdateAuftrags(new[]
            {
                new Auftrag { Id = "1", AuftragNr = "A1", AuftragName = "Montage", ProjektNumber = "P1" },
                new Auftrag { Id = "2", AuftragNr = "A2", AuftragName = "Wartung", ProjektNumber = "P1" },
                new Auftrag { Id = "3", AuftragNr = "P1", AuftragName = "Montage Halle", ProjektNumber = "P2" }
            });
            var auftraege = new AuftragViewModel();
            auftraege.GetAuftragsLocal();
            Assert.Equal(3, auftraege.Auftrags.Count);

            // Order 3 has AuftragNr P1 but belongs to P2, so it drops out: the filter matches
            // ProjektNumber, not the order number.
            auftraege.GetAuftragsLocal("P1");
            Assert.Equal(new[] { "A1", "A2" }, auftraege.Auftrags.Select(a => a.AuftragNr));

            // Case is ignored. The search stays within the P1 list, so "Montage Halle" of P2 is
            // not found, and only A1 remains.
            auftraege.SearchAuftragsLocal("montage");
            Assert.Equal("A1", Assert.Single(auftraege.Auftrags).AuftragNr);
            // An empty search gives back the two orders of P1, not all three.
            auftraege.SearchAuftragsLocal("");
            Assert.Equal(2, auftraege.Auftrags.Count);
        }
    }
}
