namespace Zeiterfassung.Views
{
    using System;
    using Xamarin.Forms;
    using ViewModels;

    public partial class SystemSettingsView : ContentPage
    {
        private readonly SystemSettingsViewModel _systemSettingsViewModel;

        /// <summary>
        ///     Default constructor for SystemSettingsView
        /// </summary>
        public SystemSettingsView()
        {
            InitializeComponent();

            //Creat and set ViewModel
            _systemSettingsViewModel = new SystemSettingsViewModel();
            BindingContext = _systemSettingsViewModel;

            //Create Tap Gestuer for imageButton click, if clicked the SystemSettingsMenuView will open
            var tapGestureRecognizer = new TapGestureRecognizer();
            // Back pushes a new menu page instead of popping, so each use adds another page to the
            // stack; the menu's own back uses PopToRootAsync to clear them.
            tapGestureRecognizer.Tapped += async (s, e) =>
            {

                await Navigation.PushAsync(new SystemSettingsMenuView());
            };
            ImageZuruck.GestureRecognizers.Add(tapGestureRecognizer);
        }


        /// <summary>
        ///     The method is use for save the settings
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_SpeichernOnTapped(
            object sender,
            EventArgs e
        )
        {
            // The settings are saved before the menu page is pushed, so the new menu's view model
            // is built after the save.
            _systemSettingsViewModel.Speichern();
            Navigation.PushAsync(new SystemSettingsMenuView());
        }
    }
}
