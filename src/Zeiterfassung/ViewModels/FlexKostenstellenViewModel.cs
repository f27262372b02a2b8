/*
 * Holds the flex cost centre list bound to the selection page, loaded from the local database or
 * from api/FlexKostenstellen. Each assignment raises a change notice under FlexKostenstellens.
 */
using System.Collections.Generic;
using System.Linq;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class FlexKostenstellenViewModel : ViewModelBase
    {
        private IList<FlexKostenstellen> _FlexKostenstellens;

        public IList<FlexKostenstellen> FlexKostenstellens
        {
            get { return _FlexKostenstellens; }
            set
            {
                _FlexKostenstellens = value;
                OnPropertyChanged("FlexKostenstellens");
            }
        }

        public void GetFlexKostenstellensFromLocalDb()
        {
            FlexKostenstellens = new ZeiterfassungDb().GetFlexKostenstellens().ToList();
        }

        /// <summary>
        /// The list from the server (api/FlexKostenstellen), stored in the local database.
        /// </summary>
        public void RefreshFlexKostenstellensFromServer()
        {
            // Shows what UpdateFlexKostenstellens returns for the downloaded list; a server
            // failure throws from GetFromServer and leaves the current list in place.
            FlexKostenstellens = new ZeiterfassungDb().UpdateFlexKostenstellens(UtilityService.GetFromServer<List<FlexKostenstellen>>("api/FlexKostenstellen")).ToList();
        }
    }
}
