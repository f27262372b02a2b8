/*
 * Lists customers from the local database, stores the tapped one in the static
 * BuchungssatzSummaryViewModel.Kunden and opens ProjektView for the next choice. The back image
 * clears that field before leaving, so the next booking starts without a customer.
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
    public partial class KundenView : ContentPage
    {
        public KundenView()
        {
            InitializeComponent();

            // Kept only as a local, because the binding context holds the reference the list
            // needs.
            var kundenViewModel = new KundenViewModel();
            BindingContext = kundenViewModel;

            // Get customers
            kundenViewModel.GetKundensFromLocalDb();

            var imageTap = new TapGestureRecognizer();

            imageTap.Tapped += async (s, e) =>
            {
                BuchungssatzSummaryViewModel.Kunden = null;
                await Navigation.PopAsync();
            };

            ImageZuruck.GestureRecognizers.Add(imageTap);
        }

        public void ListViewCustomers_OnItemSelected(object sender, ItemTappedEventArgs args)
        {
            var kunden = args.Item as Kunden;
            if (kunden == null)
            {
                return;
            }

            BuchungssatzSummaryViewModel.Kunden = kunden;

            if (BuchungssatzSummaryViewModel.Kunden != null)
            {
                // ProjektView is created after Kunden is set, so the chosen customer is already in
                // the shared field when the page is built.
                Navigation.PushAsync(new ProjektView());
            }
            else
            {
                UtilityService.ShowMessage(Localize.LocalizeString("select_customer", "select_customer"), string.Empty, ToastNotificationType.Error);
            }

            // Clearing the selection removes the row highlight for when the user returns from
            // ProjektView.
            ListViewCustomers.SelectedItem = null;
        }
    }
}
