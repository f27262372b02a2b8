/*
 * Last page on the cost-centre booking path. The user reviews the entry here, and tapping the save
 * control stores it through the view model and returns to the root page.
 */
using System;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Views
{
    public partial class BuchungssatzKostenstellenView : ContentPage
    {
        private readonly BuchungssatzKostenstellenViewModel _buchungssatzKostenstellenViewModel;

        public BuchungssatzKostenstellenView()
        {
            InitializeComponent();

            _buchungssatzKostenstellenViewModel = new BuchungssatzKostenstellenViewModel();
            BindingContext = _buchungssatzKostenstellenViewModel;

            var imageTap = new TapGestureRecognizer();

            imageTap.Tapped += async (s, e) =>
            {
                await Navigation.PopAsync();
            };

            ImageZuruck.GestureRecognizers.Add(imageTap);
        }

        void TapGestureRecognizer_SpeichernOnTapped(object sender, EventArgs e)
        {
            // Speichern runs before PopToRootAsync. The navigation is not awaited, so the handler
            // returns while the pages are still being removed.
            _buchungssatzKostenstellenViewModel.Speichern();
            Navigation.PopToRootAsync();
        }
    }
}
