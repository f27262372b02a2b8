/*
 * Guards the system settings screen behind system-user credentials. The bound SystemUserViewModel
 * holds the entered values. On the OK tap it is asked to authorize them, and the result either
 * opens SystemSettingsView or shows the localized invalid_credentials message. The back image pops
 * the page.
 */
namespace Zeiterfassung.Views
{
    using System;
    using Xamarin.Forms;
    using ViewModels;
    using Services;

    public partial class SystemUserView : ContentPage
    {
        /// <summary>
        /// Kept in a field so the OK handler checks the same instance the inputs are bound to.
        /// </summary>
        private readonly SystemUserViewModel _systemUserViewModel;

        /// <summary>
        ///     SystemUser view constructor
        /// </summary>
        public SystemUserView()
        {
            InitializeComponent();

            //Set & create viewmodel
            _systemUserViewModel = new SystemUserViewModel();
            BindingContext = _systemUserViewModel;
         
            var tapGestureRecognizer = new TapGestureRecognizer();
            tapGestureRecognizer.Tapped += async (s, e) =>
            {
               
                await Navigation.PopAsync();
            };
            ImageZuruck.GestureRecognizers.Add(tapGestureRecognizer);
        }

        /// <summary>
        ///     This method is use for authorize the system user
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_OKOnTapped(
            object sender,
            EventArgs e
        )
        {
            // On failure the page stays open with its inputs, so the user can correct them and tap
            // OK again.
            bool isSystemUser = _systemUserViewModel.AuthorizeSystemUser();
            if(isSystemUser)
                Navigation.PushAsync(new SystemSettingsView());
            else
            {
                UtilityService.ShowMessage(Localize.LocalizeString("invalid_credentials", "invalid_credentials"));
            }
        }
    }
}
