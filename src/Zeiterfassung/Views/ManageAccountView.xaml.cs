/*
 * Lets the user change the account password. One ManageAccountViewModel is the page's binding
 * context and holds the entered values. The save tap asks it to change the password and then
 * leaves the page, while the back image pops the page without saving.
 */
namespace Zeiterfassung.Views
{
    using System;
    using Xamarin.Forms;
    using ViewModels;

    public partial class ManageAccountView : ContentPage
    {
        /// <summary>
        /// Kept in a field so the save handler works on the same instance the bindings write into.
        /// </summary>
        private readonly ManageAccountViewModel _manageAccountViewModel;

        /// <summary>
        ///     Constructor for ManageAccountView
        /// </summary>
        public ManageAccountView()
        {
            InitializeComponent();

            //Create and set Viewmodel
            _manageAccountViewModel = new ManageAccountViewModel();
            BindingContext = _manageAccountViewModel;

            var tapGestureRecognizer = new TapGestureRecognizer();
            tapGestureRecognizer.Tapped += async (s, e) =>
            {
                await Navigation.PopAsync();
            };
            ImageZuruck.GestureRecognizers.Add(tapGestureRecognizer);
        }


        /// <summary>
        ///     This method is use for change changepassword
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void TapGestureRecognizer_SpeichernOnTapped(
            object sender,
            EventArgs e
        )
        {
            // Runs before the pop, so the page closes only once ChangePassword has returned; the
            // pop itself is started without being awaited.
            _manageAccountViewModel.ChangePassword();
            Navigation.PopAsync();
        }
    }
}
