namespace Zeiterfassung.ViewModels
{
    /// <summary>
    /// Device settings as the platform's ISettingsService hands them out.
    /// </summary>
    public class DeviceSettingsViewModel
    {
        public Handy Handy { get; set; } = new Handy();
    }

    public class Handy
    {
        public string IMEI { get; set; }
    }
}
