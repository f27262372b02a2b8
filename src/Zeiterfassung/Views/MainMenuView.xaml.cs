namespace Zeiterfassung.Views
{
    using System;
    using Xamarin.Forms;
    using ViewModels;
    using Services;

    public partial class MainMenuView : ContentPage
    {
        /// <summary>
        ///     Main menu view constructor
        /// </summary>
        public MainMenuView()
        {
            InitializeComponent();
            BindingContext = new MainMenuViewModel();

            // With no device user info the booking and booking-info tiles start hidden;
            // SetMenuOptions in OnAppearing runs after this and decides the final state.
            if (DeviceUserInfoViewModel.DeviceUserInfo == null)
            {
                ImageZeitBuchung.IsVisible = false;
                ImageBuchungsInfo.IsVisible = false;
            }
        }

        /// <summary>
        /// Runs on every return to the menu, so licence changes made in the settings area show up
        /// without restarting; the view model is rebuilt for the same reason.
        /// </summary>
        protected override void OnAppearing()
        {
            SetMenuOptions();
            BindingContext = new MainMenuViewModel();
        }

        /// <summary>
        ///     This method is use for zeitbuchung menu
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_ZeitbuchungOnTapped(
            object sender,
            EventArgs e
        )
        {
            Navigation.PushAsync(new ZeitBuchungView());
        }

        /// <summary>
        ///     This method is use for kunden menu
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_KundenOnTapped(
            object sender,
            EventArgs e
        )
        {
            Navigation.PushAsync(new KundenView());
        }

        /// <summary>
        ///     This method is use for projekt menu
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_ProjektOnTapped(object sender, EventArgs e)
        {
            Navigation.PushAsync(new ProjektView());
        }

        /// <summary>
        ///     This method is use for auftrag menu
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_AuftragOnTapped(
            object sender,
            EventArgs e
        )
        {
            Navigation.PushAsync(new AuftragView());
        }

        /// <summary>
        ///     This method is use for taetigkeiten menu
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_TaetigkeitenOnTapped(
            object sender,
            EventArgs e
        )
        {
            Navigation.PushAsync(new TaetigkeitenView());
        }

        /// <summary>
        ///     This method is use for settingsbutton
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_SystemSettingsOnTapped(
            object sender,
            EventArgs e
        )
        {
            Navigation.PushAsync(new SystemSettingsMenuView());
        }

        /// <summary>
        ///     This button for BuchunsInfo menu
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_BuchungsInfoOnTapped(
            object sender,
            EventArgs e
        )
        {
            Navigation.PushAsync(new BuchungsInfoView());
        }

        /// <summary>
        ///     This method is use for kostenstellen
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_KostenstellenOnTapped(
            object sender,
            EventArgs e
        )
        {
            Navigation.PushAsync(new KostenstellenView());
        }

        /// <summary>
        ///     This method for set menu options
        /// </summary>
        private void SetMenuOptions()
        {
            // Every level-dependent tile is reset to hidden first, so a tile shown for an earlier
            // licence level does not stay visible after the level changes.
            ImageKunden.IsVisible = false;
            ImageProjekt.IsVisible = false;
            ImageAuftrag.IsVisible = false;
            ImageTaetigkeiten.IsVisible = false;
            ImageKostenstellen.IsVisible = false;

            //Get userDeviceInfo from localdb
            var userDeviceInfo = DeviceUserInfoViewModel.DeviceUserInfo;

            //set menu option
            if (userDeviceInfo != null)
            {
                //Render items according to the licence

                ImageZeitBuchung.IsVisible = userDeviceInfo.Licenced;
                // These three tiles depend only on the licence flag, not on the level, so an
                // unlicensed device with any level still hides them.
                ImageBuchungsInfo.IsVisible = userDeviceInfo.Licenced;
                ImageBenachrichtigung.IsVisible = userDeviceInfo.Licenced;
                // Each level switches on exactly one extra tile; levels are not cumulative, so
                // Medium shows Projekt but not Kunden. An unknown level value matches no case and
                // leaves all five hidden. Taetigkeiten is never switched on here.
                switch (userDeviceInfo.LicenceLevel)
                {
                    case (int) LicenceLevel.Basic:
                        ImageKunden.IsVisible = true;
                        break;
                    case (int) LicenceLevel.Medium:
                        ImageProjekt.IsVisible = true;
                        break;
                    case (int) LicenceLevel.Premium:
                        ImageAuftrag.IsVisible = true;
                        break;
                    case (int) LicenceLevel.SuperPremium:
                        ImageAuftrag.IsVisible = true;
                        break;
                    case (int) LicenceLevel.FlexBasic:
                        ImageKostenstellen.IsVisible = true;
                        break;
                    case (int) LicenceLevel.FlexPremium:
                        ImageKostenstellen.IsVisible = true;
                        break;
                }
            }
        }
    }
}
