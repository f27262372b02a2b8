/*
 * Drives a time-booking screen for the device user, whose name, personal number and company come
 * from DeviceUserInfoViewModel.DeviceUserInfo. Each of the three booking methods follows the same
 * path: it checks IsLoading and sets it, sets a Start ButtonAction and sends "ShowHideButton",
 * saves one Zeitbuchung through BuchungService, calls RefreshBuchungs, then sets the matching End
 * action, sends the message again and clears IsLoading. RefreshBuchungs merges today's local and
 * server bookings into BuchungList and HtmlSrc.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.Services.Interface;
using Zeiterfassung.ViewModels.Base;
using Xamarin.Forms;
using System.Windows.Input;

namespace Zeiterfassung.ViewModels
{
    public class ZeitBuchungViewModel : ViewModelBase
    {
        private bool _isLoading;
        private IList<Zeitbuchung> _buchungList;
        private string _htmlSrc;
        private string _personName;
        private string _personalNumber;

        /// <summary>
        /// Name and number are read before the commands are assigned, so an exception there leaves
        /// KommtCommand and GehtCommand null; any exception is only shown to the user.
        /// </summary>
        public ZeitBuchungViewModel()
        {
            try
            {
                PersonName = $"{DeviceUserInfoViewModel.DeviceUserInfo.FirstName} {DeviceUserInfoViewModel.DeviceUserInfo.LastName}";
                PersonalNumber = DeviceUserInfoViewModel.DeviceUserInfo.PersonalNumber.ToString();
                KommtCommand = new Command(PopulateBuchungKommt);
                GehtCommand = new Command(PopulateBuchungGeht);
				// This first load sets BuchungList, and the booking methods save only while
				// BuchungList is non-null.
				RefreshBuchungs();
            }
            catch (Exception ex)
            {
                var msg = ex.Message;
                UtilityService.ShowMessage(msg);
            }
        }

        public ICommand KommtCommand { get; set; }
        public ICommand GehtCommand { get; set; }

        #region Public Properties

        public IList<Zeitbuchung> BuchungList
        {
            get { return _buchungList; }
            set
            {
                _buchungList = value;
                OnPropertyChanged("BuchungList");
            }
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

        public string CompanyName
        {
            get { return DeviceUserInfoViewModel.DeviceUserInfo.CompanyName; }
        }

        /// <summary>
        /// Neither this nor PersonalNumber raises OnPropertyChanged, so bindings show only the
        /// value present when they first read it.
        /// </summary>
        public string PersonName
        {
            get { return _personName; }
            set
            {
                _personName = value;
            }
        }

        /// <summary>
        /// Used as the lookup key for both local and server bookings in RefreshBuchungs.
        /// </summary>
        public string PersonalNumber
        {
            get { return _personalNumber; }
            set
            {
                _personalNumber = value;
            }
        }

        public bool IsLoading
        {
            get { return _isLoading; }
            set
            {
                _isLoading = value;
                OnPropertyChanged("IsLoading");
            }
        }

        /// <summary>
        /// Each change is followed by a "ShowHideButton" message carrying this instance, so
        /// subscribers can read the current Start or End value.
        /// </summary>
        public CommonConstants.BookingButtonAction ButtonAction { get; set; }


        #endregion

        #region Public Methods

        /// <summary>
        /// Records a Kommt booking (Status -1) for now.
        /// </summary>
        public void PopulateBuchungKommt()
        {
            // A second call while a booking is running returns without saving or sending messages.
            if (IsLoading) return;
            IsLoading = true;
            ButtonAction = CommonConstants.BookingButtonAction.KommtStart;
            MessagingCenter.Send(this, "ShowHideButton");
            try
            {
                // With a null list the save is skipped, but the refresh below still runs.
                if (BuchungList != null)
                {
                    // The IMEI and personal number are hex-encoded, and the encoded IMEI fills
                    // both Terminal and HandyImei.
                    var handyIMEI = UtilityService.StringToHex(DependencyService.Get<ISettingsService>().GetSettings().Handy.IMEI);
                    var percnr = UtilityService.StringToHex(DeviceUserInfoViewModel.DeviceUserInfo.PersonalNumber.ToString());

                    // DateEntered is the day as yyyyMMdd digits, BookingTime is DateTime.Now.Ticks
                    // as a decimal string, and Zeit holds the full timestamp used for minute
                    // matching in RefreshBuchungs.
                    var buchung = new Zeitbuchung
                    {
                        PersNr = percnr,
                        DateEntered = DateTime.Now.Date.ToString("yyyyMMdd"),
                        BookingTime = $"{DateTime.Now.Ticks}",
                        BookingDate = DateTime.Now.Date,
                        Zeit = DateTime.Now,
                        Status = -1,//kommt
                        Terminal = handyIMEI,
                        HandyImei = handyIMEI,
                        Memo = string.Empty
                    };

                    var zeitBuchungService = new BuchungService(new ZeiterfassungDb());
                    zeitBuchungService.SaveBuchung(buchung);
                }
            }
            catch (Exception ex)
            {
                var msg = ex.Message;
                UtilityService.ShowMessage(msg);
            }

            // Kept in a separate try so that a failed save still reloads the list and a failed
            // refresh still resets ButtonAction and IsLoading.
            try
            {
                RefreshBuchungs();
            }
            catch (Exception ex)
            {
                UtilityService.ShowMessage(ex.Message);
            }
            ButtonAction = CommonConstants.BookingButtonAction.KommtEnd;
            MessagingCenter.Send(this, "ShowHideButton");
            IsLoading = false;
        }

        /// <summary>
        /// Same steps as PopulateBuchungKommt, with Status -2 and the Geht actions.
        /// </summary>
        public void PopulateBuchungGeht()
        {
            if (IsLoading) return;
            IsLoading = true;
            ButtonAction = CommonConstants.BookingButtonAction.GehtStart;
            MessagingCenter.Send(this, "ShowHideButton");
            try
            {
                if (BuchungList != null)
                {
                    var handyIMEI = UtilityService.StringToHex(DependencyService.Get<ISettingsService>().GetSettings().Handy.IMEI);
                    var percnr = UtilityService.StringToHex(DeviceUserInfoViewModel.DeviceUserInfo.PersonalNumber.ToString());

                    var buchung = new Zeitbuchung
                    {
                        PersNr = percnr,
                        DateEntered = DateTime.Now.Date.ToString("yyyyMMdd"),
                        BookingTime = $"{DateTime.Now.Ticks}",
                        BookingDate = DateTime.Now.Date,
                        Zeit = DateTime.Now,
                        Status = -2, //geht
                        Terminal = handyIMEI,
                        HandyImei = handyIMEI,
                        Memo = string.Empty
                    };

                    var zeitBuchungService = new BuchungService(new ZeiterfassungDb());
                    zeitBuchungService.SaveBuchung(buchung);
                }
            }
            catch (Exception ex)
            {
                var msg = ex.Message;
                UtilityService.ShowMessage(msg);
            }
            try
            {
                RefreshBuchungs();
            }
            catch (Exception ex)
            {
                UtilityService.ShowMessage(ex.Message);
            }
            ButtonAction = CommonConstants.BookingButtonAction.GehtEnd;
            MessagingCenter.Send(this, "ShowHideButton");
            IsLoading = false;
        }

        /// <summary>
        /// Same steps with the caller's status stored unchanged and the Vol actions.
        /// </summary>
        public void PopulateBuchungVorlauftasten(int vorlauftastenStatus)
        {
            if (IsLoading) return;
            IsLoading = true;
            ButtonAction = CommonConstants.BookingButtonAction.VolStart;
            MessagingCenter.Send(this, "ShowHideButton");
            try
            {
                if (BuchungList != null)
                {
                    var handyIMEI = UtilityService.StringToHex(DependencyService.Get<ISettingsService>().GetSettings().Handy.IMEI);
                    var percnr = UtilityService.StringToHex(DeviceUserInfoViewModel.DeviceUserInfo.PersonalNumber.ToString());

                    var buchung = new Zeitbuchung
                    {
                        PersNr = percnr,
                        DateEntered = DateTime.Now.Date.ToString("yyyyMMdd"),
                        BookingTime = $"{DateTime.Now.Ticks}",
                        BookingDate = DateTime.Now.Date,
                        Zeit = DateTime.Now,
                        Status = vorlauftastenStatus,
                        Terminal = handyIMEI,
                        HandyImei = handyIMEI,
                        Memo = string.Empty
                    };

                    var zeitBuchungService = new BuchungService(new ZeiterfassungDb());
                    zeitBuchungService.SaveBuchung(buchung);
                }
            }
            catch (Exception ex)
            {
                var msg = ex.Message;
                UtilityService.ShowMessage(msg);
            }
            try
            {
                RefreshBuchungs();
            }
            catch (Exception ex)
            {
                UtilityService.ShowMessage(ex.Message);
            }
            ButtonAction = CommonConstants.BookingButtonAction.VolEnd;
            MessagingCenter.Send(this, "ShowHideButton");
            IsLoading = false;
        }

        #endregion

        /// <summary>
        /// Server bookings take precedence: once the server returns any booking for today, local
        /// bookings are only marked as posted and are left out of the display.
        /// </summary>
        private void RefreshBuchungs()
        {
			var localBookings = BuchungService.GetLocalBuchungs(PersonalNumber, DateTime.Today);
            var webServiceBookings = BuchungService.GetServerBuchungs(PersonalNumber, DateTime.Today);

            // A local booking counts as posted when any server booking has the same HH:mm; for
            // example, local 08:02:40 and server 08:02:05 both format as "08:02" and match.
            if (webServiceBookings.Count > 0)
			{
				// An exception stops the marking loop but is ignored, so the list is still
				// replaced and displayed.
				try
				{
					foreach (var localBuchung in localBookings)
					{
						if (webServiceBookings.Any(x => x.Zeit.ToString("HH:mm").Equals(localBuchung.Zeit.ToString("HH:mm"))))
						{
							localBuchung.PostedToServer = 1;
							// A new ZeiterfassungDb is created for each matched booking and sets
							// PostedToServer = 1 in local storage.
							var zeitBuchungService = new ZeiterfassungDb();
							zeitBuchungService.UpdateBooking(localBuchung);
						}
					}
				}
				catch (Exception ex)
				{

				}
                // Emptying the local list makes the display consist of server bookings only.
                localBookings = new List<Zeitbuchung>();
			}
			else if (localBookings.Count > 0)
			{
				// Without server data, local bookings are reduced to one per minute, keeping the
				// first; 07:59:10 followed by 07:59:50 leaves only 07:59:10.
				try
				{
					var temp = new List<Zeitbuchung>();
					foreach (var localBuchung in localBookings)
					{
						if (!temp.Any(x => x.Zeit.ToString("HH:mm").Equals(localBuchung.Zeit.ToString("HH:mm"))))
                            temp.Add(localBuchung);
					}
					// The list returned by the service is cleared before localBookings is pointed
					// at the reduced copy.
					localBookings.Clear();
					localBookings = temp;
				}
				catch (Exception ex)
				{

				}
			}
            // In the local-only branch the server list is empty, so this adds nothing; when both
            // lists are empty the result is empty.
            localBookings.AddRange(webServiceBookings);
            BuchungList = localBookings;


            // An empty list gets the service's plain HTML and returns before the "RefreshBuchungs"
            // message is sent.
            if (BuchungList.Count == 0)
            {
                HtmlSrc = BuchungService.BuchungsHtml();
                return;
            }
            // Only a non-empty list is rendered into HTML and announced to subscribers.
            HtmlSrc = BuchungService.BuchungHtmlLoaded(BuchungList);
            MessagingCenter.Send(this, "RefreshBuchungs");
        }

    }
}
