/*
 * Shows the AuftragPositionen that the view model loads through GetAuftragPositionensLocal. A tap
 * stores the chosen entry in the static BuchungssatzSummaryViewModel.AuftragPositionen and opens
 * BuchungssatzProjektView. The back image sets that static field to null before popping the page.
 */
namespace Zeiterfassung.Views
{
    using System;
    using Xamarin.Forms;
    using ViewModels;
    using Services;
    using Models;

    public partial class TaetigkeitenView : ContentPage
    {
        /// <summary>
        ///     This is the constructor for TaetigkeitenView view
        /// </summary>
        public TaetigkeitenView()
        {
            InitializeComponent();

            //Create and set Vieodel
            var viewModel = new TaetigkeitenViewModel();
            BindingContext = viewModel;

            //Get AuftragPositionen from localdb
            viewModel.GetAuftragPositionensLocal();

            var tapGestureRecognizer = new TapGestureRecognizer();
            tapGestureRecognizer.Tapped += async (s, e) =>
            {
                // Clearing the shared field on back leaves no AuftragPositionen selected for code
                // that reads it after the user leaves this page.
                BuchungssatzSummaryViewModel.AuftragPositionen = null;

                await Navigation.PopAsync();
            };
            ImageZuruck.GestureRecognizers.Add(tapGestureRecognizer);
        }

        /// <summary>
        ///     This method for handle ListView OnItemSelected Event
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="args"></param>
        public void ListViewActivities_OnItemSelected(object sender, ItemTappedEventArgs args)
        {
            // A tapped item that is not AuftragPositionen yields null, and the handler then
            // returns before touching the shared field.
            var auftrag_position = args.Item as AuftragPositionen;

            if (auftrag_position == null)
              return;

            BuchungssatzSummaryViewModel.AuftragPositionen = auftrag_position;
            if (BuchungssatzSummaryViewModel.AuftragPositionen == null)
                UtilityService.ShowMessage(Localize.LocalizeString("select_activity", "select_activity"));
            else
            {
                Navigation.PushAsync(new BuchungssatzProjektView());
                // The list's selection is reset only on this path, after BuchungssatzProjektView
                // has been pushed.
                ListViewActivities.SelectedItem = null;
            }
        }
    }
}
