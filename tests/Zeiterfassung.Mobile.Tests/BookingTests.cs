using System;
using Xunit;
using Zeiterfassung.Models;

namespace Zeiterfassung.Mobile.Tests
{
    public class BookingTests : LocalDbTest
    {
        Zeitbuchung Book(string persNr, DateTime zeit, int status) => Db.AddBooking(new Zeitbuchung
        {
            PersNr = persNr, BookingDate = zeit.Date, Zeit = zeit, Status = status
        });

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
