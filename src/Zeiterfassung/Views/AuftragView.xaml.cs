/*
 * Lets the user pick an Auftrag from the locally stored list, optionally limited to one project
 * number, and narrow that list by search text. The chosen Auftrag is written to the static
 * BuchungssatzSummaryViewModel.Auftrag before TaetigkeitenView is pushed, so later pages share the
 * choice through that field. Tapping the back image clears the field first, so a cancelled step
 * leaves no Auftrag behind for the next booking.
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
    public partial class AuftragView : ContentPage
    {
        /// <summary>
        /// Created with the page and set as binding context, so the list control and the search
        /// handler both work on this one view model.
        /// </summary>
        private AuftragViewModel _auftragViewModel = new AuftragViewModel();

        public AuftragView()
        {
            InitializeComponent();
            BindingContext = _auftragViewModel;

            _auftragViewModel.GetAuftragsLocal();

            var imageTap = new TapGestureRecognizer();

            imageTap.Tapped += async (s, e) =>
            {
                BuchungssatzSummaryViewModel.Auftrag = null;
                await Navigation.PopAsync();
            };

            ImageZuruck.GestureRecognizers.Add(imageTap);
        }

        /// <summary>
        /// Same setup as the parameterless constructor, except that only the Auftrags for
        /// projectNumber are loaded.
        /// </summary>
        public AuftragView(string projectNumber)
        {
            InitializeComponent();
            BindingContext = _auftragViewModel;

            _auftragViewModel.GetAuftragsLocal(projectNumber);

            var imageTap = new TapGestureRecognizer();

            imageTap.Tapped += async (s, e) =>
            {
                BuchungssatzSummaryViewModel.Auftrag = null;
                await Navigation.PopAsync();
            };

            ImageZuruck.GestureRecognizers.Add(imageTap);
        }

        public void ListViewOrders_OnItemSelected(object sender, ItemTappedEventArgs args)
        {
            var auftrag = args.Item as Auftrag;
            if (auftrag == null)
            {
                return;
            }

            BuchungssatzSummaryViewModel.Auftrag = auftrag;
            if (BuchungssatzSummaryViewModel.Auftrag != null)
            {
                Navigation.PushAsync(new TaetigkeitenView());
            }
            else
            {
                UtilityService.ShowMessage(Localize.LocalizeString("select_order", "select_order"), string.Empty, ToastNotificationType.Error);
            }

            // Clearing the selection removes the row highlight, so the list looks unselected when
            // the user comes back.
            ListViewOrders.SelectedItem = null;
        }

        public void OnSearchTextChanged(object sender, TextChangedEventArgs e)
        {
            // Each keystroke reruns the local search with the full current text, not just the
            // change.
            _auftragViewModel.SearchAuftragsLocal(e.NewTextValue);
        }
    }
}
