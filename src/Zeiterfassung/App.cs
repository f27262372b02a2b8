/*
 * Sets up the application: it takes the resource dictionary of the XAML-defined Views.Master.App
 * and starts on MainMenuView inside a NavigationPage.
 */
using Xamarin.Forms;
using Zeiterfassung.Views;
using Zeiterfassung.Views.Master;

namespace Zeiterfassung
{
    public class App : Application
    {
        public App()
        {
            Resources = new Views.Master.App().Resources;

            // The NavigationPage wrapper is what gives every later view a working
            // Navigation.PushAsync and PopAsync.
            MainPage = new NavigationPage(new MainMenuView());
        }

        protected override void OnStart()
        {
        }

        protected override void OnSleep()
        {
        }

        protected override void OnResume()
        {
        }
    }
}
