/*
 * Raises PropertyChanged under the given property name for bound views; with no subscriber the
 * call does nothing.
 */
using System.ComponentModel;

namespace Zeiterfassung.ViewModels.Base
{
    public class ViewModelBase : INotifyPropertyChanged
    {
        public event PropertyChangedEventHandler PropertyChanged;

        protected void OnPropertyChanged(string propertyName)
        {
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(propertyName));
        }
    }
}
