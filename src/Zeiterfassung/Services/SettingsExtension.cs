/*
 * Supplies fixed text to XAML by a case-insensitive key. "version" is the only known key, and any
 * other key yields "NO VALUE".
 */
using System;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;

namespace Zeiterfassung.Services
{
  [ContentProperty("Text")]
  public class SettingsExtension : IMarkupExtension
  {
    public string Text { get; set; }

    public object ProvideValue(IServiceProvider serviceProvider)
    {
      // A markup extension without text yields null and not the default marker.
      if (Text == null)
        return null;

      var wertKey = Text.ToLower();
      switch (wertKey)
      {
        case "version":
          return "Version: M3.2.109";
      }
     
      return "NO VALUE";
    }

  }
}
