using System;
using Xamarin.Forms;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.Services.Interface;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    /// <summary>
    /// Books the chosen cost centre, and the flex cost centre when one was chosen: the cost centre
    /// goes in ProjectId, the flex cost centre in ActivityId.
    /// </summary>
    public class BuchungssatzKostenstellenViewModel : ViewModelBase
    {
        public Kostenstellen Kostenstellen => BuchungssatzSummaryViewModel.Kostenstellen;
        public FlexKostenstellen FlexKostenstellen => BuchungssatzSummaryViewModel.FlexKostenstellen;

        public Zeitbuchung Speichern()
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
                ProjectId = Kostenstellen?.Id ?? 0,
                ActivityId = FlexKostenstellen?.Id ?? 0,
                Memo = string.Empty
            };
            return new BuchungService(new ZeiterfassungDb()).SaveBuchung(buchung);
        }
    }
}
