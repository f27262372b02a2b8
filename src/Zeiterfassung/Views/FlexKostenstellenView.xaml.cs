/*
 * Lists flex cost centres from the local database. It records the tapped one in the static
 * BuchungssatzSummaryViewModel.FlexKostenstellen and then opens BuchungssatzKostenstellenView to
 * complete the booking. Going back through the image clears that field, so an abandoned choice is
 * not carried into a later booking.
 */
using System;
using Toasts.Forms.Plugin.Abstractions;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Views
{
    public partial class FlexKostenstellenView : ContentPage
    {
        private readonly FlexKostenstellenViewModel _flexKostenstellenViewModel;

        public FlexKostenstellenView()
        {
            InitializeComponent();

            _flexKostenstellenViewModel = new FlexKostenstellenViewModel();
            BindingContext = _flexKostenstellenViewModel;

            // Get flex cost centres
            if (_flexKostenstellenViewModel != null)
            {
                _flexKostenstellenViewModel.GetFlexKostenstellensFromLocalDb();
            }

            var imageTap = new TapGestureRecognizer();

            imageTap.Tapped += async (s, e) =>
            {
                BuchungssatzSummaryViewModel.FlexKostenstellen = null;
                await Navigation.PopAsync();
            };

            ImageZuruck.GestureRecognizers.Add(imageTap);
        }

        /// <summary>
        /// Tapped items that are not FlexKostenstellen, including null, are ignored and leave the
        /// selection as it is.
        /// </summary>
        public void ListViewFlexKostenstellens_OnItemSelected(object sender, ItemTappedEventArgs args)
        {
            var flexKostenstellen = args.Item as FlexKostenstellen;
            if (flexKostenstellen == null)
            {
                return;
            }

            BuchungssatzSummaryViewModel.FlexKostenstellen = flexKostenstellen;

            if (BuchungssatzSummaryViewModel.FlexKostenstellen != null)
            {
                // The static field is set before the page is constructed, so anything the new page
                // reads from it already sees this choice.
                Navigation.PushAsync(new BuchungssatzKostenstellenView());
            }
            else
            {
                UtilityService.ShowMessage(Localize.LocalizeString("select_flex_cost_centre", "select_flex_cost_centre"), string.Empty, ToastNotificationType.Error);
                return;
            }

            // Clearing the selection removes the row highlight for when the user returns.
            ListViewFlexKostenstellens.SelectedItem = null;
        }
    }
}
