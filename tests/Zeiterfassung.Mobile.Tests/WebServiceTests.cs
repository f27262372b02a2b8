using System;
using System.IO;
using System.Linq;
using System.Text.Json;
using Microsoft.AspNetCore.Builder;
using Xamarin.Forms;
using Xunit;
using XamarinPlatform;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.Services.Interface;
using Zeiterfassung.ViewModels;
using Zeiterfassung.WebService;

namespace Zeiterfassung.Mobile.Tests
{
    public class WebServiceTests : LocalDbTest
    {
        /// <summary>
        /// The stand-in server on 127.0.0.1 with the given data, and the app pointed at it through
        /// its own setting.
        /// </summary>
        WebApplication StartServer(object data, int port)
        {
            // The file is deleted as soon as Start returns, so Start has to read the data before
            // then.
            var file = Path.GetTempFileName();
            File.WriteAllText(file, JsonSerializer.Serialize(data));
            // The URL is saved before the server starts, and the view models reach the server only
            // through this saved setting.
            new SystemSettingsViewModel { WebServiceBaseUrl = $"http://127.0.0.1:{port}" }.Speichern();
            var server = WebServiceStandIn.Start(port, file);
            File.Delete(file);
            return server;
        }

        [Fact]
        public void EinstellungenUpdateFillsTheListsAndTheDeviceRow()
        {
            // The served DeviceUserInfo row carries this device's own IMEI, so the update can
            // match it to this device.
            var imei = DependencyService.Get<ISettingsService>().GetSettings().Handy.IMEI;
            // The property names of the anonymous object become the JSON keys the server answers
            // with.
            using var server = StartServer(new
            {
                Vorlauftasten = new[] { new Vorlauftasten { Id = 1, VorlauftastenName = "Pause" } },
                Kunden = new[] { new Kunden { Id = 2, KundenName = "Müller" } },
                Projekt = new[] { new Projekt { Id = 3 } },
                Auftrag = new[] { new Auftrag { Id = "A4" } },
                AuftragPositionen = new[] { new AuftragPositionen { Id = 5 } },
                Kostenstellen = new[] { new Kostenstellen { Id = 6 } },
                FlexKostenstellen = new[] { new FlexKostenstellen { Id = 7 } },
                DeviceUserInfo = new[] { new DeviceUserInfo { Imei = imei, PersonalNumber = 4711, FirstName = "Erika" } }
            }, FreePort());

            // As SystemSettingsMenuView's "Einstellungen Update" calls them.
            new SystemSettingsMenuViewModel().UpdateSettings();
            new VorlauftastenViewModel().RefreshVorlauftastensFromServer();
            new KundenViewModel().RefreshKundensFromServer();
            new ProjektViewModel().RefreshProjektsFromServer();
            new AuftragViewModel().RefreshAuftragsFromServer();
            new TaetigkeitenViewModel().RefreshAuftragPositionensFromServer();
            new KostenstellenViewModel().RefreshKostenstellensFromServer();
            new FlexKostenstellenViewModel().RefreshFlexKostenstellensFromServer();

            // Assert.Single also checks that each table holds exactly the one row that was served.
            Assert.Equal("Pause", Assert.Single(Db.GetVorlauftastens()).VorlauftastenName);
            Assert.Equal("Müller", Assert.Single(Db.GetKundens()).KundenName);
            Assert.Equal(3, Assert.Single(Db.GetProjekts()).Id);
            Assert.Equal("A4", Assert.Single(Db.GetAuftrags()).Id);
            Assert.Equal(5, Assert.Single(Db.GetAuftragPositionens()).Id);
            Assert.Equal(6, Assert.Single(Db.GetKostenstellens()).Id);
            Assert.Equal(7, Assert.Single(Db.GetFlexKostenstellens()).Id);
            // Comparing tuples checks both fields in a single assertion.
            var device = DeviceUserInfoViewModel.DeviceUserInfo;
            Assert.Equal((4711, "Erika"), (device.PersonalNumber, device.FirstName));
        }

        [Fact]
        public void ClockInReachesTheServerAndTodaysListShowsItOnce()
        {
            // An empty object seeds no data, so the server starts with no bookings.
            using var server = StartServer(new { }, FreePort());
            var vm = new ZeitBuchungViewModel();

            vm.KommtCommand.Execute(null);

            // The server must hold exactly one booking for "0" today, with Status -1.
            Assert.Equal(-1, Assert.Single(BuchungService.GetServerBuchungs("0", DateTime.Today)).Status);
            Assert.Equal(1, Assert.Single(Db.GetBookings()).PostedToServer);
            // The booking now exists locally and on the server, yet the list must show it only
            // once.
            Assert.Single(vm.BuchungList);
        }

        [Fact]
        public void WithTheServerDownABookingStaysLocalUntilUpdateServerWithOfflineData()
        {
            // The address set by the test base: nothing answers there yet.
            var port = new Uri(Db.GetSystemSettings().WebServiceBaseUrl).Port;
            new ZeitBuchungViewModel().KommtCommand.Execute(null);
            // With no server answering, the booking is kept with PostedToServer 0.
            Assert.Equal(0, Assert.Single(Db.GetBookings()).PostedToServer);

            // The server starts on the port from the already saved URL, so the earlier local
            // booking now has a server to reach.
            using var server = StartServer(new { }, port);
            var vm = new BuchungssatzProjektViewModel();
            vm.CheckIfThereIsInternetConnection();
            // IsConnected is asserted first, so a failure here points to the connection and not to
            // the upload.
            Assert.True(vm.IsConnected);
            vm.UpdateServerWithOfflineData();

            Assert.Single(BuchungService.GetServerBuchungs("0", DateTime.Today));
            // After the upload the same local row is marked posted, and no second row is added.
            Assert.Equal(1, Assert.Single(Db.GetBookings()).PostedToServer);
        }

        [Fact]
        public void AWrongServerAddressFailsTheUpdateAndTheDeviceRowStays()
        {
            // The address set by the test base: nothing answers there. The page shows the failure.
            Assert.ThrowsAny<Exception>(() => new SystemSettingsMenuViewModel().UpdateSettings());
            // Drives the real App through its UI, and TextWriter.Null discards the screen output.
            var screen = new ConsoleScreen(new App(), TextWriter.Null);
            screen.Do("tap ImageEinstellungen");
            screen.Do("tap LabelEinstellungenUpdate");
            // Opening Einstellungen and tapping its update label must produce exactly one message.
            Assert.Single(screen.Messages);
            var vm = new BuchungssatzProjektViewModel();
            vm.CheckIfThereIsInternetConnection();

            Assert.False(vm.IsConnected);
            // The device row stays set even though the update failed.
            Assert.NotNull(DeviceUserInfoViewModel.DeviceUserInfo);
        }
    }
}
