using Xamarin.Forms;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services.Interface;

namespace Zeiterfassung.ViewModels
{
    public class DeviceUserInfoViewModel
    {
        /// <summary>
        /// This device's row (by IMEI) read from the local database on each access, so a row stored
        /// by a settings update is seen at once; null when there is none.
        /// </summary>
        public static DeviceUserInfo DeviceUserInfo
        {
            get
            {
                var imei = DependencyService.Get<ISettingsService>().GetSettings().Handy.IMEI;
                return new ZeiterfassungDb().GetDeviceUserInfo(imei);
            }
        }
    }
}
