using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class SystemSettingsViewModel : ViewModelBase
    {
        public SystemSettingsViewModel()
        {
            WebServiceBaseUrl = new ZeiterfassungDb().GetSystemSettings()?.WebServiceBaseUrl;
        }

        public string WebServiceBaseUrl { get; set; }

        public void Speichern()
        {
            var db = new ZeiterfassungDb();
            var settings = db.GetSystemSettings() ?? new SystemSettings();
            settings.WebServiceBaseUrl = WebServiceBaseUrl;
            db.UpdateSystemSettings(settings);
        }
    }
}
