/*
 * Lists cost centres from the local database and stores the tapped one in the static
 * BuchungssatzSummaryViewModel.Kostenstellen. The next page depends on the current device user
 * from DeviceUserInfoViewModel. A LicenceLevel of 6 leads to FlexKostenstellenView to pick a flex
 * cost centre as well. Any other level goes straight to BuchungssatzKostenstellenView.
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
    public partial class KostenstellenView : ContentPage
    {
        private readonly KostenstellenViewModel _kostenstellenViewModel;

        public KostenstellenView()
        {
            InitializeComponent();

            _kostenstellenViewModel = new KostenstellenViewModel();
            BindingContext = _kostenstellenViewModel;

            // Get cost centres
            if (_kostenstellenViewModel != null)
            {
                _kostenstellenViewModel.GetKostenstellensFromLocalDb();
            }

            var imageTap = new TapGestureRecognizer();

            imageTap.Tapped += async (s, e) =>
            {
                BuchungssatzSummaryViewModel.FlexKostenstellen = null;
                await Navigation.PopAsync();
            };

            ImageZuruck.GestureRecognizers.Add(imageTap);
        }

        public void ListViewKostenstellens_OnItemSelected(object sender, ItemTappedEventArgs args)
        {
            var kostenstellen = args.Item as Kostenstellen;
            if (kostenstellen == null)
            {
                return;
            }

            // The choice is stored before the user check, so it stays set even when no device user
            // is known and navigation stops.
            BuchungssatzSummaryViewModel.Kostenstellen = kostenstellen;

            var user = DeviceUserInfoViewModel.DeviceUserInfo;
            // Without device user info, nothing is pushed and the row stays selected.
            if (user == null)
            {
                return;
            }

            // For example, a user at level 6 is sent to FlexKostenstellenView, while a user at
            // level 5 is sent to BuchungssatzKostenstellenView.
            if (user.LicenceLevel == 6)
            {
                Navigation.PushAsync(new FlexKostenstellenView());
            }
            else
            {
                if (BuchungssatzSummaryViewModel.Kostenstellen == null)
                {
                    UtilityService.ShowMessage(Localize.LocalizeString("select_cost_centre", "select_cost_centre"), string.Empty, ToastNotificationType.Error);
                    return;
                }
                Navigation.PushAsync(new BuchungssatzKostenstellenView());
            }

            // Reached only after a page was pushed, and it clears the row highlight for the user's
            // return.
            ListViewKostenstellens.SelectedItem = null;
        }
    }
}
