using System;
using System.Text;
using Toasts.Forms.Plugin.Abstractions;
using Xamarin.Forms;

namespace Zeiterfassung.Services
{
    public class UtilityService
    {
        /// <summary>
        /// The text's UTF-8 bytes as upper-case hex digits, e.g. "12" gives "3132".
        /// </summary>
        public static string StringToHex(string text)
        {
            return BitConverter.ToString(Encoding.UTF8.GetBytes(text)).Replace("-", string.Empty);
        }

        public static void ShowMessage(string text)
        {
            ShowMessage(text, string.Empty, ToastNotificationType.Error);
        }

        /// <summary>
        /// Shows the message as an alert on the app's main page.
        /// </summary>
        public static void ShowMessage(string text, string title, ToastNotificationType type)
        {
            Application.Current?.MainPage?.DisplayAlert(title, text, "OK");
        }
    }
}
