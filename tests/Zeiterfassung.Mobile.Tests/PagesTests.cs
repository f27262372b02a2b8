using System;
using System.IO;
using System.Linq;
using Xamarin.Forms;
using Xunit;
using XamarinPlatform;
using Zeiterfassung.Data.Interface;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.ViewModels;
using Zeiterfassung.Views;

namespace Zeiterfassung.Mobile.Tests
{
    /// <summary>
    /// The jobs through the pages as App joins them, tapped and typed on the screen stand-in as a
    /// person does at the console.
    /// </summary>
    public class PagesTests : LocalDbTest
    {
        /// <summary>
        /// These choices are static, so a chain left by an earlier test would still be set when the
        /// next one starts.
        /// </summary>
        public PagesTests()
        {
            BuchungssatzSummaryViewModel.Kunden = null;
            BuchungssatzSummaryViewModel.Projekt = null;
            BuchungssatzSummaryViewModel.Auftrag = null;
            BuchungssatzSummaryViewModel.AuftragPositionen = null;
            BuchungssatzSummaryViewModel.Kostenstellen = null;
            BuchungssatzSummaryViewModel.FlexKostenstellen = null;
        }

        // The licence is granted by the employer's service only: the test stores the row itself.
        void Licence(LicenceLevel level)
        {
            // Changes the device row held statically by the view model and stores it. Personal
            // number 4711 makes the bookings carry the PersNr 34373131 that later asserts expect.
            var device = DeviceUserInfoViewModel.DeviceUserInfo;
            device.Licenced = true;
            device.LicenceLevel = (int)level;
            device.PersonalNumber = 4711;
            Db.UpdateDeviceUserInfo(device);
        }

        /// <summary>
        /// Output goes to TextWriter.Null because the asserts read the screen's state, not its
        /// printed text.
        /// </summary>
        static ConsoleScreen Start(params string[] lines)
        {
            var screen = new ConsoleScreen(new App(), TextWriter.Null);
            Do(screen, lines);
            return screen;
        }

        static void Do(ConsoleScreen screen, params string[] lines)
        {
            foreach (var line in lines)
                screen.Do(line);
        }

        /// <summary>
        /// FindByName also finds hidden views, unlike the screen's own lookup, so it can report a
        /// tile as invisible.
        /// </summary>
        static bool Shown(ConsoleScreen screen, string name) => screen.Top.FindByName<View>(name).IsVisible;

        /// <summary>
        /// The booking table is read as raw HTML, so asserts match whole td cells.
        /// </summary>
        static string Html(ConsoleScreen screen) => ((HtmlWebViewSource)screen.Top.FindByName<WebView>("WebViewBuchungs").Source).Html;

        [Fact]
        public void MainMenuShowsTheLicencedTilesAndEachOpensItsPage()
        {
            var screen = Start();
            Assert.IsType<MainMenuView>(screen.Top);
            Assert.False(Shown(screen, "ImageZeitBuchung"));
            // Unlicensed, the tile is hidden, and the screen finds only visible elements, so the
            // tap throws.
            Assert.Throws<ArgumentException>(() => screen.Do("tap ImageZeitBuchung"));

            // Each level shows exactly one of the five tiles, and ImageTaetigkeiten appears at
            // none of them.
            var tiles = new[]
            {
                (LicenceLevel.Basic, "ImageKunden", typeof(KundenView)),
                (LicenceLevel.Medium, "ImageProjekt", typeof(ProjektView)),
                (LicenceLevel.Premium, "ImageAuftrag", typeof(AuftragView)),
                (LicenceLevel.FlexBasic, "ImageKostenstellen", typeof(KostenstellenView))
            };
            foreach (var (level, tile, page) in tiles)
            {
                Licence(level);
                // Opening settings and coming back makes the main menu appear again, which is what
                // shows the new licence's tiles.
                Do(screen, "tap ImageEinstellungen", "back");
                Assert.Equal(new[] { tile }, new[] { "ImageKunden", "ImageProjekt", "ImageAuftrag", "ImageTaetigkeiten", "ImageKostenstellen" }.Where(t => Shown(screen, t)));
                screen.Do("tap " + tile);
                Assert.IsType(page, screen.Top);
                screen.Do("tap ImageZuruck");
            }
            // Now licensed, the remaining tiles each open their page, and back returns to the
            // menu.
            Do(screen, "tap ImageZeitBuchung");
            Assert.IsType<ZeitBuchungView>(screen.Top);
            Do(screen, "back", "tap ImageBuchungsInfo");
            Assert.IsType<BuchungsInfoView>(screen.Top);
            Do(screen, "back", "tap ImageEinstellungen");
            Assert.IsType<SystemSettingsMenuView>(screen.Top);
        }

        [Fact]
        public void ClockInClockOutAndPresetKeyFromTheTimeClockPage()
        {
            Licence(LicenceLevel.Basic);
            Db.UpdateVorlauftastens(new[] { new Vorlauftasten { Id = 7, VorlauftastenName = "Pause" } });
            var screen = Start("tap ImageZeitBuchung");
            // No bookings exist yet, so the table shows only its empty text.
            Assert.Contains("Keine Buchungen", Html(screen));

            Do(screen, "tap ImageKommt", "tap ImageGeht");
            Assert.Contains("<td>Kommt</td>", Html(screen));
            // The preset-key list has one row, Pause; picking it books and returns to the time
            // clock.
            Do(screen, "tap ImageVorlauftasten", "row 1");

            Assert.IsType<ZeitBuchungView>(screen.Top);
            // Kommt books status -1, Geht books -2, and a preset key books its Id, here 7.
            Assert.Equal(new[] { -1, -2, 7 }, Db.GetBookings().Select(b => b.Status));
            Assert.All(Db.GetBookings(), b => Assert.Equal("34373131", b.PersNr));

            // A list that can't be read is shown when the page opens and at a tap, which books nothing.
            DependencyService.Get<ISqLite>().GetConnection().Execute("drop table Zeitbuchung");
            Do(screen, "back", "tap ImageZeitBuchung", "tap ImageKommt");
            // One alert comes when the page opens and one at the tap.
            Assert.Equal(2, screen.Messages.Count(m => m.Contains("Zeitbuchung")));
        }

        [Fact]
        public void BookingHistoryOfTheChosenDay()
        {
            Licence(LicenceLevel.Basic);
            // 8.25 hours after midnight is 08:15 yesterday.
            var yesterday = DateTime.Today.AddDays(-1).AddHours(8.25);
            Db.AddBooking(new Zeitbuchung { PersNr = "34373131", BookingDate = yesterday.Date, Zeit = yesterday, Status = -1 });
            var screen = Start("tap ImageBuchungsInfo");
            // The page opens on today, which has no bookings.
            Assert.Contains("Keine Buchungen", Html(screen));

            screen.Do("date DatePickerStartDate " + yesterday.ToString("dd.MM.yyyy"));
            // Picking yesterday redraws the table, and status -1 shows as Kommt.
            Assert.Contains("<td>08:15</td><td>Kommt</td>", Html(screen));
        }

        [Fact]
        public void ProjectChainBooksTheChoicesAndBackClearsThem()
        {
            Licence(LicenceLevel.Basic);
            Db.UpdateKundens(new[] { new Kunden { Id = 1, KundenName = "Müller", KundenNumber = "K1" } });
            Db.UpdateProjekts(new[] { new Projekt { Id = 2, ProjektName = "Neubau", ProjektNumber = "P1", KundenNumber = "K1" } });
            Db.UpdateAuftrags(new[]
            {
                new Auftrag { Id = "1", AuftragNr = "A1", AuftragName = "Montage", ProjektNumber = "P1" },
                new Auftrag { Id = "2", AuftragNr = "A2", AuftragName = "Wartung", ProjektNumber = "P1" },
                new Auftrag { Id = "3", AuftragNr = "A3", AuftragName = "Dach", ProjektNumber = "P2" }
            });
            Db.UpdateAuftragPositionens(new[] { new AuftragPositionen { Id = 4, AuftragPositionenName = "Bohren", AuftragNr = "A2" } });
            // The chain picks customer Müller, then project P1. Typing "wart" leaves only A2 of
            // P1's orders, and the last pick is position Bohren, ending on the summary page.
            var chain = new[] { "tap ImageKunden", "row 1", "row 1", "type SearchBarOrders wart", "row 1", "row 1" };
            var screen = Start(chain);
            Assert.IsType<BuchungssatzProjektView>(screen.Top);
            Assert.Equal("Wartung", screen.Top.FindByName<Label>("LabelAuftrag").Text);

            // Five back taps return to the main menu and must clear all four static choices.
            Do(screen, "tap ImageZuruck", "tap ImageZuruck", "tap ImageZuruck", "tap ImageZuruck", "tap ImageZuruck");
            Assert.IsType<MainMenuView>(screen.Top);
            Assert.All(new object[] { BuchungssatzSummaryViewModel.Kunden, BuchungssatzSummaryViewModel.Projekt, BuchungssatzSummaryViewModel.Auftrag, BuchungssatzSummaryViewModel.AuftragPositionen }, Assert.Null);

            Do(screen, chain);
            Do(screen, "tap LabelSpeichern");
            Assert.IsType<MainMenuView>(screen.Top);
            var booking = Assert.Single(Db.GetBookings());
            // The booking keeps the project's Id 2, the order number A2 and the position's Id 4.
            Assert.Equal((2, "A2", 4), (booking.ProjectId, booking.OrderNumber, booking.ActivityId));
        }

        [Fact]
        public void CostCentreChainGoesThroughFlexCostCentresOnFlexPremiumOnly()
        {
            Db.UpdateKostenstellens(new[] { new Kostenstellen { Id = 6 }, new Kostenstellen { Id = 9 } });
            Db.UpdateFlexKostenstellens(new[] { new FlexKostenstellen { Id = 7 } });
            Licence(LicenceLevel.FlexBasic);
            // At FlexBasic, choosing cost centre 6 leads straight to the summary.
            var screen = Start("tap ImageKostenstellen", "row 1");
            Assert.IsType<BuchungssatzKostenstellenView>(screen.Top);
            screen.Do("tap LabelSpeichern");
            Assert.IsType<MainMenuView>(screen.Top);

            // At FlexPremium, cost centre 9 leads to the flex list first.
            Licence(LicenceLevel.FlexPremium);
            Do(screen, "tap ImageKostenstellen", "row 2");
            Assert.IsType<FlexKostenstellenView>(screen.Top);
            Do(screen, "row 1", "tap LabelSpeichern");
            // The cost centre's Id lands in ProjectId, and the flex cost centre's Id lands in
            // ActivityId (0 when none was chosen).
            Assert.Equal(new[] { (6, 0), (9, 7) }, Db.GetBookings().Select(b => (b.ProjectId, b.ActivityId)));
        }

        [Fact]
        public void SettingsLoginServerAddressAndPassword()
        {
            // A wrong password keeps the login page and gives exactly one localized alert.
            var screen = Start("tap ImageEinstellungen", "tap LabelEinstellungen", "type EntryUserName admin", "type EntryPassword 12", "tap LabelOK");
            Assert.IsType<SystemUserView>(screen.Top);
            Assert.Equal(new[] { Localize.LocalizeString("invalid_credentials", "invalid_credentials") }, screen.Messages);

            Do(screen, "type EntryPassword 123", "tap LabelOK", "type EntryWebServiceBaseUrl http://127.0.0.1:8080", "tap LabelSpeichern");
            Assert.IsType<SystemSettingsMenuView>(screen.Top);
            // The address is stored with a trailing slash added.
            Assert.Equal("http://127.0.0.1:8080/", Db.GetSystemSettings().WebServiceBaseUrl);

            Do(screen, "tap LabelPasswortAndern", "type EntryUserName admin", "type EntryPassword neu", "tap LabelSpeichern");
            // After the change, only the new password opens the settings page.
            Do(screen, "tap LabelEinstellungen", "type EntryUserName admin", "type EntryPassword neu", "tap LabelOK");
            Assert.IsType<SystemSettingsView>(screen.Top);
        }
    }
}
