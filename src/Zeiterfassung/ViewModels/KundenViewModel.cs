/*
 * Holds the customer list for the selection page, from the local database or api/Kunden; every
 * assignment raises a change notice.
 */
using System.Collections.Generic;
using System.Linq;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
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

        /// <summary>
        /// The list from the server (api/Kunden), stored in the local database.
        /// </summary>
        public void RefreshKundensFromServer()
        {
            // Shows the result of storing the downloaded list; a failed download throws before
            // anything is stored or shown.
            Kundens = new ZeiterfassungDb().UpdateKundens(UtilityService.GetFromServer<List<Kunden>>("api/Kunden")).ToList();
        }
    }
}
