/*
 * Looks up localized resource strings, with the platform settings service supplying the current
 * locale. LocalizeString first tries the current locale's culture. If anything in that attempt
 * throws, such as an unrecognised culture name, it reads the same key for German (de-DE) instead.
 */
using System;
using System.Globalization;
using System.Reflection;
using System.Resources;
using Xamarin.Forms;
using Zeiterfassung.Services.Interface;

namespace Zeiterfassung.Services
{
    public class Localize
    {
        public static void SetLocale()
        {
            DependencyService.Get<ISettingsService>().SetLocale();
        }

        public static String Locale()
        {
            return DependencyService.Get<ISettingsService>().GetCurrent();
        }

        /// <summary>
        /// Only the key is used for the lookup.
        /// </summary>
        public static string LocalizeString(string key, string comment)
        {
            var txt_en = "";
            try
            {
                var current = Locale();
                var assembly = typeof (Localize).GetTypeInfo().Assembly;
                var rm = new ResourceManager("Zeiterfassung.ResourceFiles.AppResources", assembly);
                txt_en = rm.GetString(key, new CultureInfo(current));
            }
            catch (Exception)
            {
                // This fallback uses the typed resource class instead of the base name string and
                // always reads German text.
                var rm =
                    new ResourceManager(typeof (Zeiterfassung.ResourceFiles.AppResources));
                txt_en = rm.GetString(key, new CultureInfo("de-DE"));
            }
            return txt_en;
        }
    }
}
