using System.Collections.Generic;
using System.Linq;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class VorlauftastenViewModel : ViewModelBase
    {
        private IList<Vorlauftasten> _Vorlauftastens;

        public IList<Vorlauftasten> Vorlauftastens
        {
            get { return _Vorlauftastens; }
            set
            {
                _Vorlauftastens = value;
                OnPropertyChanged("Vorlauftastens");
            }
        }

        public void GetVorlauftastensLocal()
        {
            Vorlauftastens = new ZeiterfassungDb().GetVorlauftastens().ToList();
        }
    }
}
