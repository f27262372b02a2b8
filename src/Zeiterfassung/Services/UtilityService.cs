using System;
using System.Text;
using Newtonsoft.Json;
using Toasts.Forms.Plugin.Abstractions;
using Xamarin.Forms;
using Zeiterfassung.Data;
using Zeiterfassung.Services.Interface;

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
    
        /// <summary>
        /// Reads a resource of the time-clock service (path under SystemSettings.WebServiceBaseUrl,
        /// JSON as the README shows) through the platform's web client; throws when the server
        /// can't be reached or refuses.
        /// </summary>
        public static T GetFromServer<T>(string path)
        {
            var response = DependencyService.Get<IWinPhoneWebServicesClient>().GetData(ServerUrl(path));
            response.EnsureSuccessStatusCode();
            return JsonConvert.DeserializeObject<T>(response.Content.ReadAsStringAsync().Result);
        }

        public static void PostToServer(string path, object value)
        {
            DependencyService.Get<IWinPhoneWebServicesClient>().PostData(ServerUrl(path), JsonConvert.SerializeObject(value)).EnsureSuccessStatusCode();
        }

        public static string ServerUrl(string path)
        {
            return new ZeiterfassungDb().GetSystemSettings().WebServiceBaseUrl + path;
        }
    }
}
