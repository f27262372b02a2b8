/*
 * Last page on the project booking path. On opening, it checks connectivity and, when online,
 * sends any bookings kept offline to the server before binding the page. Saving stores the current
 * entry and returns to the root page.
 */
using System;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Views
{
    public partial class BuchungssatzProjektView : ContentPage
    {
        private readonly BuchungssatzProjektViewModel _buchungssatzProjektViewModel;

        public BuchungssatzProjektView()
        {
            InitializeComponent();

            _buchungssatzProjektViewModel = new BuchungssatzProjektViewModel();

            // Check if there is internet connection
            _buchungssatzProjektViewModel.CheckIfThereIsInternetConnection();

            // If there is any offline data, store it to the server
            if (_buchungssatzProjektViewModel.IsConnected)
            {
                // IsConnected is only read after CheckIfThereIsInternetConnection has run, so that
                // call has to stay ahead of this check.
                _buchungssatzProjektViewModel.UpdateServerWithOfflineData();
            }

            BindingContext = _buchungssatzProjektViewModel;

            var imageTap = new TapGestureRecognizer();

            imageTap.Tapped += async (s, e) =>
            {
                await Navigation.PopAsync();
            };

            ImageZuruck.GestureRecognizers.Add(imageTap);
        }

        void TapGestureRecognizer_SpeichernOnTapped(object sender, EventArgs e)
        {
            // As on the cost-centre page, the pop to root is started without being awaited.
            _buchungssatzProjektViewModel.Speichern();
            Navigation.PopToRootAsync();
        }
    }
}
