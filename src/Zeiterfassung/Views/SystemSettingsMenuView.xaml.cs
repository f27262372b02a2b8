namespace Zeiterfassung.Views
{
    using System;
    using Xamarin.Forms;
    using ViewModels;

    public partial class SystemSettingsMenuView : ContentPage
    {
        private readonly SystemSettingsMenuViewModel _systemSettingsMenuViewModel;
        /// <summary>
        /// One instance per master-data area is kept for the page lifetime and reused by the
        /// refresh handler below.
        /// </summary>
        private AuftragViewModel _AuftragViewModel;
        private KundenViewModel _KundenViewModel;
        private ProjektViewModel _ProjektViewModel;
        private VorlauftastenViewModel _VorlauftastenViewModel;
        private TaetigkeitenViewModel _TaetigkeitenViewModel;
        private BuchungssatzProjektViewModel _buchungssatzProjektViewModel;
        private KostenstellenViewModel _KostenstellenViewModel;
        private FlexKostenstellenViewModel _FlexKostenstellenViewModel;
        /// <summary>
        ///     Constructor of system settings menu view
        /// </summary>
        public SystemSettingsMenuView()
        {
            InitializeComponent();

            //Create and set ViewModel
            _systemSettingsMenuViewModel = new SystemSettingsMenuViewModel();
            _buchungssatzProjektViewModel = new BuchungssatzProjektViewModel();
            _VorlauftastenViewModel = new VorlauftastenViewModel();
            _KundenViewModel = new KundenViewModel();
            _ProjektViewModel = new ProjektViewModel();
            _AuftragViewModel = new AuftragViewModel();
            _TaetigkeitenViewModel = new TaetigkeitenViewModel();
            _KostenstellenViewModel = new KostenstellenViewModel();
            _FlexKostenstellenViewModel = new FlexKostenstellenViewModel();
            BindingContext = _systemSettingsMenuViewModel;

            //Define event for imageButton Click-> open the MainMenuView
            var tapGestureRecognizer = new TapGestureRecognizer();
            tapGestureRecognizer.Tapped += async (s, e) =>
            { 
                // Back goes to the root, not to the previous page, because this menu can be
                // reached from pushed settings pages that should not stay on the stack.
                await Navigation.PopToRootAsync();
            };
            ImageZuruck.GestureRecognizers.Add(tapGestureRecognizer);
        }

        /// <summary>
        /// Button for open the settings view
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_SettingsOnTapped(
            object sender,
            EventArgs e
        )
        {
            Navigation.PushAsync(new SystemUserView());
        }

        /// <summary>
        /// This button fot update settings
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private async void TapGestureRecognizer_EinstellungenUpdateOnTapped(
            object sender,
            EventArgs e
        )
        {
            try
            {
                // Settings are updated first so the refresh calls after it run with the new
                // settings. The refresh calls are started one after another and are not awaited
                // here.
                _systemSettingsMenuViewModel.UpdateSettings();
                _VorlauftastenViewModel.RefreshVorlauftastensFromServer();
                _KundenViewModel.RefreshKundensFromServer();
                _ProjektViewModel.RefreshProjektsFromServer();
                _AuftragViewModel.RefreshAuftragsFromServer();
                _TaetigkeitenViewModel.RefreshAuftragPositionensFromServer();
                _KostenstellenViewModel.RefreshKostenstellensFromServer();
                // Any exception stops the remaining refreshes and is shown to the user in a
                // message.
                _FlexKostenstellenViewModel.RefreshFlexKostenstellensFromServer();
            }
            catch (Exception ex)
            {
                await DisplayAlert("Fehler", ex.Message, "OK");
            }
        }

        /// <summary>
        /// Button for open the change password view
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_PasswortAndernOnTapped(
            object sender,
            EventArgs e
        )
        {
            Navigation.PushAsync(new ManageAccountView());
        }
    }
}
