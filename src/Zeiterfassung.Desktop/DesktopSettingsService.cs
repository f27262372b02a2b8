using System;
using System.Globalization;
using Zeiterfassung.Services.Interface;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Desktop
{
    /// <summary>
    /// Device settings of this machine. A computer has no IMEI: the device id is the setting
    /// ZEITERFASSUNG_IMEI (environment), else the machine's name.
    /// </summary>
    public class DesktopSettingsService : ISettingsService
    {
        public DeviceSettingsViewModel GetSettings()
        {
            var settings = new DeviceSettingsViewModel();
            settings.Handy.IMEI = Environment.GetEnvironmentVariable("ZEITERFASSUNG_IMEI") ?? Environment.MachineName;
            return settings;
        }

        public string GetCurrent()
        {
            return CultureInfo.CurrentCulture.Name;
        }

        /// <summary>
        /// The app's texts follow the language the machine is set to.
        /// </summary>
        public void SetLocale()
        {
            CultureInfo.CurrentUICulture = CultureInfo.DefaultThreadCurrentUICulture = CultureInfo.CurrentCulture;
        }
    }
}
