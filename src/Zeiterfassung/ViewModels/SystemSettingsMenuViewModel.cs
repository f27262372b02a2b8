using System;
using Xamarin.Forms;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.Services.Interface;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class SystemSettingsMenuViewModel : ViewModelBase
    {
        /// <summary>
        /// This device's row from the server (api/DeviceUserInfo/{IMEI}) replaces the local one, which
        /// DeviceUserInfoViewModel reads; the time of the sync is kept in the settings.
        /// </summary>
        public void UpdateSettings()
        {
            var db = new ZeiterfassungDb();
            var imei = DependencyService.Get<ISettingsService>().GetSettings().Handy.IMEI;
            db.UpdateDeviceUserInfo(UtilityService.GetFromServer<DeviceUserInfo>($"api/DeviceUserInfo/{Uri.EscapeDataString(imei)}"));
            var settings = db.GetSystemSettings();
            settings.DateLastSynced = DateTime.Now;
            db.UpdateSystemSettings(settings);
        }
    }
}
