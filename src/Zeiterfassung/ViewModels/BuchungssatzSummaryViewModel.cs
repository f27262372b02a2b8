using System;
using Xamarin.Forms;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.Services.Interface;

namespace Zeiterfassung.ViewModels
{
    /// <summary>
    /// The choices made on the selection pages, carried to the booking pages.
    /// </summary>
    public class BuchungssatzSummaryViewModel
    {
        public static Kunden Kunden { get; set; }
        public static Projekt Projekt { get; set; }
        public static Auftrag Auftrag { get; set; }
        public static AuftragPositionen AuftragPositionen { get; set; }
        public static Kostenstellen Kostenstellen { get; set; }
        public static FlexKostenstellen FlexKostenstellen { get; set; }

        /// <summary>
        /// Saves a booking of the chosen project or cost centre (ProjectId), order and activity or
        /// flex cost centre (ActivityId) for this device and person, now.
        /// </summary>
        public static Zeitbuchung SaveBuchung(int projectId, string orderNumber, int activityId)
        {
            var handyIMEI = UtilityService.StringToHex(DependencyService.Get<ISettingsService>().GetSettings().Handy.IMEI);
            var buchung = new Zeitbuchung
            {
                PersNr = UtilityService.StringToHex(DeviceUserInfoViewModel.DeviceUserInfo.PersonalNumber.ToString()),
                DateEntered = DateTime.Now.Date.ToString("yyyyMMdd"),
                BookingTime = $"{DateTime.Now.Ticks}",
                BookingDate = DateTime.Now.Date,
                Zeit = DateTime.Now,
                Status = (int)CommonConstants.ProjectStatus.Auftrag,
                Terminal = handyIMEI,
                HandyImei = handyIMEI,
                ProjectId = projectId,
                OrderNumber = orderNumber,
                ActivityId = activityId,
                Memo = string.Empty
            };
            return new BuchungService(new ZeiterfassungDb()).SaveBuchung(buchung);
        }
    }
}
