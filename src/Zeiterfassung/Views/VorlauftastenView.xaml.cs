namespace Zeiterfassung.Views
{
    using System;
    using Xamarin.Forms;
    using ViewModels;
    using Services;
    using Models;

    public partial class VorlauftastenView : ContentPage
    {
        /// <summary>
        ///     This is the constructor for VorlauftastenView view
        /// </summary>
        public VorlauftastenView()
        {
            InitializeComponent();

            //Create and set Vieodel
            var viewModel = new VorlauftastenViewModel();
            BindingContext = viewModel;

            //Get Vorlauftasten from localdb
            viewModel.GetVorlauftastensLocal();

            var tapGestureRecognizer = new TapGestureRecognizer();
            tapGestureRecognizer.Tapped += async (s, e) =>
            {
                await Navigation.PopAsync();
            };
            ImageZuruck.GestureRecognizers.Add(tapGestureRecognizer);
        }


        /// <summary>
        ///     This is method for listview on ListViewVorlauftastens Tap dataSource
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="args"></param>
        public void ListViewVorlauftastens_OnItemSelected(
            object sender,
            ItemTappedEventArgs args
        )
        {
            var vorlauftasten = args.Item as Vorlauftasten;
            if (vorlauftasten != null)
            {

                // This view model is a new local instance and not the one bound to the booking
                // page; it is dropped once this handler returns.
                var zeitBuchungViewModel = new ZeitBuchungViewModel();
                zeitBuchungViewModel.PopulateBuchungVorlauftasten(vorlauftasten.Id);
                // The page pops right after populating, returning to the page that opened the
                // template list.
                Navigation.PopAsync();
            }
            else
            {
                // Non-Vorlauftasten items show a message instead of navigating; the message key
                // names a customer selection.
                UtilityService.ShowMessage(Localize.LocalizeString("select_customer", "select_customer"));
            }
        }
    }
}
