/*
 * Shows a time-booking page whose page and web view both bind to one view model created in the
 * constructor. Tapping the back image pops the page off the navigation stack. Two MessagingCenter
 * subscriptions connect the view model to the page: "RefreshBuchungs" replaces the web view's
 * HTML, and "ShowHideButton" swaps each booking image with its disabled twin. OnAppearing hides
 * all disabled images again.
 */
using System;
using Xamarin.Forms;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Views
{
    public partial class ZeitBuchungView : ContentPage
    {
        /// <summary>
        /// The one view model instance that both bindings use; the ShowHideButton handler reads its
        /// state.
        /// </summary>
        readonly ZeitBuchungViewModel _zeitBuchungViewModel;

        public ZeitBuchungView()
        {
            InitializeComponent();

            _zeitBuchungViewModel = new ZeitBuchungViewModel();
            BindingContext = _zeitBuchungViewModel;
            WebViewBuchungs.BindingContext = _zeitBuchungViewModel;

            var ZuruckClick = new TapGestureRecognizer();
            ZuruckClick.Tapped += async (s, e) =>
            {
                await Navigation.PopAsync();
            };
            ImageZuruck.GestureRecognizers.Add(ZuruckClick);
            // Runs last, so the handlers only ever meet a view model and controls that already
            // exist.
            this.Subscribe();
        }

        #region PrivateMethod

        void Subscribe()
        {
            // The null source argument means a message from any ZeitBuchungViewModel instance
            // triggers this handler, not only the page's own.
            MessagingCenter.Subscribe<ZeitBuchungViewModel>(this, "RefreshBuchungs", sender =>
            {
                // The first source is the one the page's XAML sets.
                WebViewBuchungs.Source.BindingContext = sender;
                // A fresh HtmlWebViewSource is assigned, with its Html taken from sender.HtmlSrc,
                // so the web view loads the new markup.
                WebViewBuchungs.Source = new HtmlWebViewSource
                {
                    BindingContext = BindingContext,
                    Html = sender.HtmlSrc
                };
            }, null);

            MessagingCenter.Subscribe<ZeitBuchungViewModel>(this, "ShowHideButton", sender =>
            {
                // Reads ButtonAction from the page's own view model, not from sender. Each Start
                // value disables that button's image and each End value restores it. Any other
                // value leaves all images unchanged.
                switch (_zeitBuchungViewModel.ButtonAction)
                {
                    case Services.CommonConstants.BookingButtonAction.KommtStart:
                        ImageKommt.IsVisible = false;
                        ImageKommtDisabled.IsVisible = true;
                        break;
                    case Services.CommonConstants.BookingButtonAction.KommtEnd:
                        ImageKommt.IsVisible = true;
                        ImageKommtDisabled.IsVisible = false;
                        break;
                    case Services.CommonConstants.BookingButtonAction.GehtStart:
                        ImageGeht.IsVisible = false;
                        ImageGehtDisabled.IsVisible = true;
                        break;
                    case Services.CommonConstants.BookingButtonAction.GehtEnd:
                        ImageGeht.IsVisible = true;
                        ImageGehtDisabled.IsVisible = false;
                        break;
                    case Services.CommonConstants.BookingButtonAction.VolStart:
                        ImageVorlauftasten.IsVisible = false;
                        ImageVorlauftastenDisabled.IsVisible = true;
                        break;
                    case Services.CommonConstants.BookingButtonAction.VolEnd:
                        ImageVorlauftasten.IsVisible = true;
                        ImageVorlauftastenDisabled.IsVisible = false;
                        break;
                }
            }, null);
        }

        void TapGestureRecognizer_VorlauftastenOnTapped(object sender, EventArgs e)
        {
            // PushAsync isn't awaited, so the handler returns before the navigation completes.
            Navigation.PushAsync(new VorlauftastenView());
        }

        #endregion

        #region OverrideMethod

        protected override void OnAppearing()
        {
            // Only the disabled images are reset on each appearance. The normal images keep
            // whatever visibility the last message set.
            ImageKommtDisabled.IsVisible = false;
            ImageGehtDisabled.IsVisible = false;
            ImageVorlauftastenDisabled.IsVisible = false;
        }

        #endregion
    }
}
