using System.Linq;
using Xunit;
using Zeiterfassung.Models;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Mobile.Tests
{
    public class ListTests : LocalDbTest
    {
        public ListTests()
        {
            // Stored the way the settings update stores the server's lists.
            Db.UpdateKundens(new[] { new Kunden { Id = 1, KundenName = "Müller", KundenNumber = "K1" } });
            Db.UpdateProjekts(new[] { new Projekt { Id = 2, ProjektName = "Neubau", ProjektNumber = "P1", KundenNumber = "K1" } });
            Db.UpdateAuftrags(new[]
            {
                new Auftrag { Id = "1", AuftragNr = "A1", AuftragName = "Montage", ProjektNumber = "P1" },
                new Auftrag { Id = "2", AuftragNr = "A2", AuftragName = "Wartung", ProjektNumber = "P1" },
                new Auftrag { Id = "3", AuftragNr = "P1", AuftragName = "Montage Halle", ProjektNumber = "P2" }
            });
            Db.UpdateAuftragPositionens(new[] { new AuftragPositionen { Id = 4, AuftragPositionenName = "Bohren", AuftragNr = "A1" } });
            Db.UpdateVorlauftastens(new[] { new Vorlauftasten { Id = 5, VorlauftastenName = "Pause" } });
            Db.UpdateKostenstellens(new[] { new Kostenstellen { Id = 6 }, new Kostenstellen { Id = 9 } });
            Db.UpdateFlexKostenstellens(new[] { new FlexKostenstellen { Id = 7 }, new FlexKostenstellen { Id = 9 } });
        }

        [Fact]
        public void ListsComeFromTheLocalDatabase()
        {
            var kunden = new KundenViewModel(); kunden.GetKundensFromLocalDb();
            var projekte = new ProjektViewModel(); projekte.GetProjektsFromLocalDb();
            var taetigkeiten = new TaetigkeitenViewModel(); taetigkeiten.GetAuftragPositionensLocal();
            var tasten = new VorlauftastenViewModel(); tasten.GetVorlauftastensLocal();
            var kostenstellen = new KostenstellenViewModel(); kostenstellen.GetKostenstellensFromLocalDb();
            var flex = new FlexKostenstellenViewModel(); flex.GetFlexKostenstellensFromLocalDb();

            Assert.Equal("Müller", Assert.Single(kunden.Kundens).KundenName);
            Assert.Equal("Neubau", Assert.Single(projekte.Projekts).ProjektName);
            Assert.Equal("Bohren", Assert.Single(taetigkeiten.AuftragPositionens).AuftragPositionenName);
            Assert.Equal("Pause", Assert.Single(tasten.Vorlauftastens).VorlauftastenName);
            Assert.Equal(new[] { 6, 9 }, kostenstellen.Kostenstellens.Select(k => k.Id));
            Assert.Equal(new[] { 7, 9 }, flex.FlexKostenstellens.Select(k => k.Id));
        }

        [Fact]
        public void OrdersAllByProjectAndSearched()
        {
            var auftraege = new AuftragViewModel();
            auftraege.GetAuftragsLocal();
            Assert.Equal(3, auftraege.Auftrags.Count);

            auftraege.GetAuftragsLocal("P1");
            Assert.Equal(new[] { "A1", "A2" }, auftraege.Auftrags.Select(a => a.AuftragNr));

            auftraege.SearchAuftragsLocal("montage");
            Assert.Equal("A1", Assert.Single(auftraege.Auftrags).AuftragNr);
            auftraege.SearchAuftragsLocal("");
            Assert.Equal(2, auftraege.Auftrags.Count);
        }

        [Fact]
        public void FlexCostCentresAreReadAndDeletedInTheirOwnTable()
        {
            Assert.NotNull(Db.GetFlexKostenstellen(7));
            Db.DeleteFlexKostenstellen(9);
            Assert.Equal(new[] { 7 }, Db.GetFlexKostenstellens().Select(k => k.Id));
            Assert.Equal(new[] { 6, 9 }, Db.GetKostenstellens().Select(k => k.Id));
        }
    }
}
