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
        /// DeviceUserInfoViewModel reads.
        /// </summary>
        public void UpdateSettings()
        {
            var imei = DependencyService.Get<ISettingsService>().GetSettings().Handy.IMEI;
            new ZeiterfassungDb().UpdateDeviceUserInfo(UtilityService.GetFromServer<DeviceUserInfo>($"api/DeviceUserInfo/{imei}"));
        }
    }
}
