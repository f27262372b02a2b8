/*
 * Lets XAML fetch translated text by key through Localize, passing the key as its own comment.
 */
using System;
using Xamarin.Forms;
using Xamarin.Forms.Xaml;

namespace Zeiterfassung.Services
{
    [ContentProperty("Text")]
    public class TranslateExtension : IMarkupExtension
    {
        public string Text { get; set; }

        public object ProvideValue(IServiceProvider serviceProvider)
        {
            if (Text == null)
                return null;

            return Localize.LocalizeString(Text, Text);
        }
    }
}
