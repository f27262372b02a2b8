/*
 * Shows the bookings of one chosen day as HTML in a web view. The date picker only allows the last
 * 20 days up to today, and picking a date asks the view model to load that day. A MessagingCenter
 * subscription on "RefreshBuchungs" from a BuchungsInfoViewModel then puts that sender's HtmlSrc
 * into the web view.
 */
using System;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Views
{
    public partial class BuchungsInfoView : ContentPage
    {
        /// <summary>
        /// Static, so each new page replaces the instance that the date handler of every page uses.
        /// </summary>
        private static BuchungsInfoViewModel _buchungsInfoViewModel;

        public BuchungsInfoView()
        {
            InitializeComponent();
            _buchungsInfoViewModel = new BuchungsInfoViewModel();

            BindingContext = _buchungsInfoViewModel;
            WebViewBuchungs.BindingContext = _buchungsInfoViewModel;

            DatePickerStartDate.MaximumDate = DateTime.Today;
            // Together with the maximum, this bounds the choice to 21 days: if today is day 25 of
            // a month, days 5 through 25 can be picked.
            DatePickerStartDate.MinimumDate = DateTime.Today.AddDays(-20);

            var imageTap = new TapGestureRecognizer();

            imageTap.Tapped += async (s, e) =>
            {
                await Navigation.PopAsync();
            };

            ImageZuruck.GestureRecognizers.Add(imageTap);
            
            Subscribe();
        }

        private void Subscribe()
        {
            MessagingCenter.Subscribe<BuchungsInfoViewModel>(this, "RefreshBuchungs", sender =>
            {
                WebViewBuchungs.Source.BindingContext = sender;
                // A new HtmlWebViewSource is assigned, so the web view receives a changed Source
                // that carries the sender's current HtmlSrc.
                this.WebViewBuchungs.Source = new HtmlWebViewSource { BindingContext = this.BindingContext, Html = sender.HtmlSrc };
            });
        }

        private void DatePickerStartDate_OnDateSelected(object sender, DateChangedEventArgs e)
        {
            try
            {
                var selectedDate = e.NewDate;
                _buchungsInfoViewModel.GetZeitbuchungs(selectedDate);
            }
            catch (Exception ex)
            {
                var message = ex.Message;
            }
        }
    }
}
