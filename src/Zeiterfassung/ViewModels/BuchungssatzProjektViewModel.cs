using System;
using System.Linq;
using Xamarin.Forms;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.Services.Interface;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    /// <summary>
    /// Books the chosen customer's project, order and activity (BuchungssatzSummaryViewModel).
    /// </summary>
    public class BuchungssatzProjektViewModel : ViewModelBase
    {
        public Kunden Kunden => BuchungssatzSummaryViewModel.Kunden;
        public Projekt Projekt => BuchungssatzSummaryViewModel.Projekt;
        public Auftrag Auftrag => BuchungssatzSummaryViewModel.Auftrag;
        public AuftragPositionen AuftragPositionen => BuchungssatzSummaryViewModel.AuftragPositionen;

        public bool IsConnected { get; private set; }

        /// <summary>
        /// Connected when the time-clock service at the set address answers.
        /// </summary>
        public void CheckIfThereIsInternetConnection()
        {
            try
            {
                IsConnected = DependencyService.Get<IWinPhoneWebServicesClient>().GetData(UtilityService.ServerUrl(string.Empty)).IsSuccessStatusCode;
            }
            catch (Exception)
            {
                IsConnected = false;
            }
        }

        /// <summary>
        /// Posts the bookings saved while the server could not be reached, marking each one posted.
        /// </summary>
        public void UpdateServerWithOfflineData()
        {
            var db = new ZeiterfassungDb();
            foreach (var buchung in db.GetBookings().Where(b => b.PostedToServer == 0).ToList())
            {
                BuchungService.PostBuchung(db, buchung);
            }
        }

        public Zeitbuchung Speichern()
        {
            return BuchungssatzSummaryViewModel.SaveBuchung(Projekt?.Id ?? 0, Auftrag?.AuftragNr, AuftragPositionen?.Id ?? 0);
        }
    }
}
