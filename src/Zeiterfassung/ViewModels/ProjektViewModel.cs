/*
 * Holds the project list for the selection page, from the local database or api/Projekt; every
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
    public class ProjektViewModel : ViewModelBase
    {
        private IList<Projekt> _Projekts;

        public IList<Projekt> Projekts
        {
            get { return _Projekts; }
            set
            {
                _Projekts = value;
                OnPropertyChanged("Projekts");
            }
        }

        public void GetProjektsFromLocalDb()
        {
            Projekts = new ZeiterfassungDb().GetProjekts().ToList();
        }

        /// <summary>
        /// The list from the server (api/Projekt), stored in the local database.
        /// </summary>
        public void RefreshProjektsFromServer()
        {
            // Stores the downloaded list and shows what the database returns; a failed download
            // throws before any change.
            Projekts = new ZeiterfassungDb().UpdateProjekts(UtilityService.GetFromServer<List<Projekt>>("api/Projekt")).ToList();
        }
    }
}
