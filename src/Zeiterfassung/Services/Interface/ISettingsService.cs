/*
 * Contract exposing device settings as a view model, plus locale setup.
 */
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Services.Interface
{
    public interface ISettingsService
    {
        DeviceSettingsViewModel GetSettings();
        string GetCurrent();
        void SetLocale();
    }
}
