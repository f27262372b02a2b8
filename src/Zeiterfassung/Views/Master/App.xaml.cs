using Xamarin.Forms;

namespace Zeiterfassung.Views.Master
{
    /// <summary>
    /// The XAML application that holds the shared resources the app takes over (App.cs).
    /// </summary>
    public partial class App : Application
    {
        public App()
        {
            InitializeComponent();
        }
    }
}
