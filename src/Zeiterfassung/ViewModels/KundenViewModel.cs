using System.Collections.Generic;
using System.Linq;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class KundenViewModel : ViewModelBase
    {
        private IList<Kunden> _Kundens;

        public IList<Kunden> Kundens
        {
            get { return _Kundens; }
            set
            {
                _Kundens = value;
                OnPropertyChanged("Kundens");
            }
        }

        public void GetKundensFromLocalDb()
        {
            Kundens = new ZeiterfassungDb().GetKundens().ToList();
        }
    }
}
