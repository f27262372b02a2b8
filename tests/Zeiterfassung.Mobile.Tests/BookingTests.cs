using System;
using System.Linq;
using Xamarin.Forms;
using Xunit;
using Zeiterfassung.Models;
using Zeiterfassung.Services.Interface;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Mobile.Tests
{
    public class BookingTests : LocalDbTest
    {
        public BookingTests()
        {
            var device = DeviceUserInfoViewModel.DeviceUserInfo;
            device.PersonalNumber = 4711;
            Db.UpdateDeviceUserInfo(device);
        }

        static string ImeiHex => string.Concat(DependencyService.Get<ISettingsService>().GetSettings().Handy.IMEI.Select(c => ((int)c).ToString("X2")));

        Zeitbuchung Book(string persNr, DateTime zeit, int status) => Db.AddBooking(new Zeitbuchung
        {
            PersNr = persNr, BookingDate = zeit.Date, Zeit = zeit, Status = status
        });

        [Fact]
        public void ClockInClockOutAndPresetKeyBookForThisDeviceAndPerson()
        {
            Db.UpdateVorlauftastens(new[] { new Vorlauftasten { Id = 7, VorlauftastenName = "Pause" } });
            var refreshed = 0;
            MessagingCenter.Subscribe<ZeitBuchungViewModel>(this, "RefreshBuchungs", s => refreshed++);
            var vm = new ZeitBuchungViewModel();

            vm.KommtCommand.Execute(null);
            vm.GehtCommand.Execute(null);
            vm.PopulateBuchungVorlauftasten(7);
            MessagingCenter.Unsubscribe<ZeitBuchungViewModel>(this, "RefreshBuchungs");

            var stored = Db.GetBookings().ToList();
            Assert.Equal(new[] { -1, -2, 7 }, stored.Select(b => b.Status));
            Assert.All(stored, b => Assert.Equal("34373131", b.PersNr));
            Assert.All(stored, b => Assert.Equal(ImeiHex, b.HandyImei));
            Assert.All(stored, b => Assert.Equal(DateTime.Today, b.BookingDate));
            Assert.NotEmpty(vm.BuchungList);
            Assert.Contains("<td>Kommt</td>", vm.HtmlSrc);
            Assert.Equal(3, refreshed);
        }

        [Fact]
        public void BookingHistoryShowsThePersonsBookingsOfTheChosenDay()
        {
            var yesterday = DateTime.Today.AddDays(-1);
            Book("34373131", yesterday.AddHours(8.25), -1);
            Book("34373131", DateTime.Today.AddHours(9.5), -2);
            Book("3939", yesterday.AddHours(10), -1);
            var vm = new BuchungsInfoViewModel();
            Assert.Contains("09:30", vm.HtmlSrc);

            var refreshed = 0;
            MessagingCenter.Subscribe<BuchungsInfoViewModel>(this, "RefreshBuchungs", s => refreshed++);
            vm.GetZeitbuchungs(yesterday);
            Assert.Contains("08:15", vm.HtmlSrc);
            Assert.DoesNotContain("09:30", vm.HtmlSrc);
            Assert.DoesNotContain("10:00", vm.HtmlSrc);

            vm.GetZeitbuchungs(yesterday.AddDays(-1));
            MessagingCenter.Unsubscribe<BuchungsInfoViewModel>(this, "RefreshBuchungs");
            Assert.Equal("<html><body><p>Keine Buchungen</p></body></html>", vm.HtmlSrc);
            Assert.Equal(2, refreshed);
        }

        [Fact]
        public void ProjectBookingIsSaved()
        {
            BuchungssatzSummaryViewModel.Kunden = new Kunden { Id = 1, KundenNumber = "K1" };
            BuchungssatzSummaryViewModel.Projekt = new Projekt { Id = 3, ProjektNumber = "P3", KundenNumber = "K1" };
            BuchungssatzSummaryViewModel.Auftrag = new Auftrag { Id = "A5", AuftragNr = "A5", ProjektNumber = "P3" };
            BuchungssatzSummaryViewModel.AuftragPositionen = new AuftragPositionen { Id = 8, AuftragNr = "A5" };

            new BuchungssatzProjektViewModel().Speichern();

            var booking = Assert.Single(Db.GetBookings());
            Assert.Equal((3, "A5", 8, "34373131"), (booking.ProjectId, booking.OrderNumber, booking.ActivityId, booking.PersNr));
        }

        [Fact]
        public void CostCentreBookingIsSaved()
        {
            BuchungssatzSummaryViewModel.Kostenstellen = new Kostenstellen { Id = 5 };
            BuchungssatzSummaryViewModel.FlexKostenstellen = new FlexKostenstellen { Id = 9 };

            new BuchungssatzKostenstellenViewModel().Speichern();

            var booking = Assert.Single(Db.GetBookings());
            Assert.Equal((5, 9, "34373131"), (booking.ProjectId, booking.ActivityId, booking.PersNr));
        }

        [Fact]
        public void AddMethodsReturnTheRowJustStored()
        {
            Book("31", DateTime.Now, -1);
            Assert.Equal(-2, Book("31", DateTime.Now, -2).Status);
            Assert.Equal("A7", Db.AddAuftrag(new Auftrag { Id = "A7", AuftragName = "Montage" }).Id);
            Assert.Equal("Müller", Db.AddKunden(new Kunden { Id = 12, KundenName = "Müller" }).KundenName);
        }
    }
}
