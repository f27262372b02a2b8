using Xamarin.Forms;
using Zeiterfassung.Data;
using Zeiterfassung.Data.Interface;
using Zeiterfassung.Services.Interface;

namespace Zeiterfassung.Desktop
{
    public static class DesktopPlatform
    {
        /// <summary>
        /// What the start does before App: the Xamarin platform stand-in, this platform's services
        /// in DependencyService, and the local database, created once when its file is new.
        /// </summary>
        public static void Init(DesktopSqLite sqLite)
        {
            XamarinPlatform.Platform.Init();
            DependencyService.Register<ISettingsService, DesktopSettingsService>();
            DependencyService.Register<IWinPhoneWebServicesClient, DesktopWebServicesClient>();
            DependencyService.RegisterSingleton<ISqLite>(sqLite);
            if (sqLite.IsNew)
            {
                new ZeiterfassungDb().CreateLocalDatabase();
            }
        }
    }
}
