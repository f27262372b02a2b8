/*
 * Edits the server base address: read on construction, null when no settings row exists, written
 * back by Speichern.
 */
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
            // Only the address is set; the other fields stay at their defaults.
            new ZeiterfassungDb().UpdateSystemSettings(new SystemSettings { WebServiceBaseUrl = WebServiceBaseUrl });
        }
    }
}
