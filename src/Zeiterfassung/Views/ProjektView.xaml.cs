/*
 * Shows the Projekt list that the view model fills through GetProjektsFromLocalDb. Tapping an
 * entry stores it in the static BuchungssatzSummaryViewModel.Projekt and opens AuftragView for
 * that entry's ProjektNumber. The back image sets that static field to null before popping the
 * page.
 */
namespace Zeiterfassung.Views
{
    using System;
    using Xamarin.Forms;
    using ViewModels;
    using Services;
    using Models;

    public partial class ProjektView : ContentPage
    {
        /// <summary>
        ///     Constructor for ProjektView
        /// </summary>
        public ProjektView()
        {
            InitializeComponent();

            //Create and set ViewModel
            var viewModel = new ProjektViewModel();
            BindingContext = viewModel;

            //Get Projekts from local DB
            viewModel.GetProjektsFromLocalDb();

            var tapGestureRecognizer = new TapGestureRecognizer();
            tapGestureRecognizer.Tapped += async (s, e) =>
            {
                // Clearing the shared field means code that reads it after the user goes back
                // finds null rather than the Projekt that was left.
                BuchungssatzSummaryViewModel.Projekt = null;
                await Navigation.PopAsync();
            };
            ImageZuruck.GestureRecognizers.Add(tapGestureRecognizer);
        }

        //This method for handle ListView OnItemSelected Event
        public void ListViewProjects_OnItemSelected(object sender, ItemTappedEventArgs args)
        {
            // A tapped item that is not a Projekt, or a null item, yields null, so the handler
            // returns without storing anything or navigating.
            var projekt = args.Item as Projekt;
            if (projekt == null) {
                return;
            }

            BuchungssatzSummaryViewModel.Projekt = projekt;
            if (projekt != null)
                Navigation.PushAsync(new AuftragView(projekt.ProjektNumber));
            else
            {
                UtilityService.ShowMessage(Localize.LocalizeString("select_project", "select_project"));
            }

            // Resets the list's selection once AuftragView has been pushed.
            ListViewProjects.SelectedItem = null;
        }
    }
}
