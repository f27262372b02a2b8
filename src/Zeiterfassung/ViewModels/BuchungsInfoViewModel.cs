/*
 * Builds the HTML of a day's local bookings and sends RefreshBuchungs over MessagingCenter after
 * each rebuild.
 */
using System;
using Xamarin.Forms;
using Zeiterfassung.Services;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    /// <summary>
    /// Booking history: this device's person's bookings of a chosen day as HTML, today's at first.
    /// </summary>
    public class BuchungsInfoViewModel : ViewModelBase
    {
        private string _htmlSrc;

        public BuchungsInfoViewModel()
        {
            // The constructor already reads the settings service and database, so platform Init
            // must have run first.
            GetZeitbuchungs(DateTime.Today);
        }

        public string HtmlSrc
        {
            get { return _htmlSrc; }
            set
            {
                _htmlSrc = value;
                OnPropertyChanged("HtmlSrc");
            }
        }

        public void GetZeitbuchungs(DateTime date)
        {
            // With no device row the number is empty, which matches only bookings with an empty
            // PersNr.
            var personalNumber = DeviceUserInfoViewModel.DeviceUserInfo?.PersonalNumber.ToString() ?? string.Empty;
            var buchungs = BuchungService.GetLocalBuchungs(personalNumber, date);
            // No bookings gives the fixed "Keine Buchungen" page rather than an empty table.
            HtmlSrc = buchungs.Count == 0 ? BuchungService.BuchungsHtml() : BuchungService.BuchungHtmlLoaded(buchungs);
            // Sent after HtmlSrc is set, so a listener sees the new page.
            MessagingCenter.Send(this, "RefreshBuchungs");
        }
    }
}
