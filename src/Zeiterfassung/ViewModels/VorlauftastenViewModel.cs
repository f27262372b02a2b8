/*
 * Holds the list of preset keys (Vorlauftasten) that a bound view shows, and fills it either from
 * the local database or from the server's list after storing that list locally. Each fill assigns
 * a new list through the setter, which raises the change notification.
 */
using System.Collections.Generic;
using System.Linq;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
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
                // The name must match the property exactly, or bound views never redraw.
                OnPropertyChanged("Vorlauftastens");
            }
        }

        public void GetVorlauftastensLocal()
        {
            Vorlauftastens = new ZeiterfassungDb().GetVorlauftastens().ToList();
        }

        /// <summary>
        /// The list from the server (api/Vorlauftasten), stored in the local database.
        /// </summary>
        public void RefreshVorlauftastensFromServer()
        {
            // If the fetch or the store throws, the assignment is skipped and the old list stays.
            Vorlauftastens = new ZeiterfassungDb().UpdateVorlauftastens(UtilityService.GetFromServer<List<Vorlauftasten>>("api/Vorlauftasten")).ToList();
        }
    }
}
