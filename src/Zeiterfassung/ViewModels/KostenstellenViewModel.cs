/*
 * Holds the cost centre list for the selection page, read from the local database or downloaded
 * from api/Kostenstellen, and notifies bound views on each assignment.
 */
using System.Collections.Generic;
using System.Linq;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class KostenstellenViewModel : ViewModelBase
    {
        private IList<Kostenstellen> _Kostenstellens;

        public IList<Kostenstellen> Kostenstellens
        {
            get { return _Kostenstellens; }
            set
            {
                _Kostenstellens = value;
                OnPropertyChanged("Kostenstellens");
            }
        }

        public void GetKostenstellensFromLocalDb()
        {
            Kostenstellens = new ZeiterfassungDb().GetKostenstellens().ToList();
        }

        /// <summary>
        /// The list from the server (api/Kostenstellen), stored in the local database.
        /// </summary>
        public void RefreshKostenstellensFromServer()
        {
            // The download is stored first and the stored result shown; if the server can't be
            // reached, GetFromServer throws and the list is not replaced.
            Kostenstellens = new ZeiterfassungDb().UpdateKostenstellens(UtilityService.GetFromServer<List<Kostenstellen>>("api/Kostenstellen")).ToList();
        }
    }
}
