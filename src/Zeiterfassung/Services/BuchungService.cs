using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Text;
using Zeiterfassung.Data;
using Zeiterfassung.Models;

namespace Zeiterfassung.Services
{
    /// <summary>
    /// Saves bookings and lists a person's bookings of a day, also as an HTML page.
    /// </summary>
    public class BuchungService
    {
        private readonly ZeiterfassungDb _zeiterfassungDb;

        public BuchungService(ZeiterfassungDb zeiterfassungDb)
        {
            _zeiterfassungDb = zeiterfassungDb;
        }

        /// <summary>
        /// Saves the booking locally and posts it to the server when it can be reached; otherwise it
        /// stays local, not PostedToServer, until UpdateServerWithOfflineData.
        /// </summary>
        public Zeitbuchung SaveBuchung(Zeitbuchung buchung)
        {
            var saved = _zeiterfassungDb.AddBooking(buchung);
            try
            {
                PostBuchung(_zeiterfassungDb, saved);
            }
            catch (Exception)
            {
            }
            return saved;
        }

        /// <summary>
        /// Posts one booking (api/Zeitbuchung) and marks it PostedToServer.
        /// </summary>
        public static void PostBuchung(ZeiterfassungDb db, Zeitbuchung buchung)
        {
            UtilityService.PostToServer("api/Zeitbuchung", buchung);
            buchung.PostedToServer = 1;
            db.UpdateBooking(buchung);
        }

        /// <summary>
        /// The person's local bookings of the day in time order; PersNr is stored hex-encoded.
        /// </summary>
        public static List<Zeitbuchung> GetLocalBuchungs(string personalNumber, DateTime day)
        {
            var persNr = UtilityService.StringToHex(personalNumber);
            return new ZeiterfassungDb().GetBookings()
                .Where(b => b.PersNr == persNr && b.BookingDate.Date == day.Date)
                .OrderBy(b => b.Zeit)
                .ToList();
        }

        /// <summary>
        /// The person's bookings of the day on the server (api/Zeitbuchung/{PersNr hex}/{yyyyMMdd});
        /// empty when the server can't be reached.
        /// </summary>
        public static List<Zeitbuchung> GetServerBuchungs(string personalNumber, DateTime day)
        {
            try
            {
                return UtilityService.GetFromServer<List<Zeitbuchung>>($"api/Zeitbuchung/{UtilityService.StringToHex(personalNumber)}/{day:yyyyMMdd}");
            }
            catch (Exception)
            {
                return new List<Zeitbuchung>();
            }
        }

        public static string BuchungsHtml()
        {
            return "<html><body><p>Keine Buchungen</p></body></html>";
        }

        public static string BuchungHtmlLoaded(IList<Zeitbuchung> buchungs)
        {
            var db = new ZeiterfassungDb();
            var html = new StringBuilder("<html><body><table><tr><th>Datum</th><th>Zeit</th><th>Buchung</th></tr>");
            foreach (var buchung in buchungs)
            {
                html.Append($"<tr><td>{buchung.Zeit:dd.MM.yyyy}</td><td>{buchung.Zeit:HH:mm}</td><td>{WebUtility.HtmlEncode(BuchungText(db, buchung))}</td></tr>");
            }
            return html.Append("</table></body></html>").ToString();
        }

        /// <summary>
        /// Clock-in is status -1, clock-out -2, a preset key its Id; project and cost-centre
        /// bookings carry the project or cost centre in ProjectId.
        /// </summary>
        private static string BuchungText(ZeiterfassungDb db, Zeitbuchung buchung)
        {
            switch (buchung.Status)
            {
                case -1:
                    return "Kommt";
                case -2:
                    return "Geht";
            }
            if (buchung.ProjectId != 0)
            {
                return string.IsNullOrEmpty(buchung.OrderNumber) ? $"Kostenstelle {buchung.ProjectId}" : $"Auftrag {buchung.OrderNumber}";
            }
            return db.GetVorlauftasten(buchung.Status)?.VorlauftastenName ?? buchung.Status.ToString();
        }
    }
}
