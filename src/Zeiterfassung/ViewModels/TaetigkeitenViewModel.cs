/*
 * Holds the activity list for the project booking, from the local database or from
 * api/AuftragPositionen. Every assignment raises a change notice under AuftragPositionens so a
 * bound list refreshes.
 */
using System.Collections.Generic;
using System.Linq;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class TaetigkeitenViewModel : ViewModelBase
    {
        private IList<AuftragPositionen> _AuftragPositionens;

        public IList<AuftragPositionen> AuftragPositionens
        {
            get { return _AuftragPositionens; }
            set
            {
                _AuftragPositionens = value;
                OnPropertyChanged("AuftragPositionens");
            }
        }

        public void GetAuftragPositionensLocal()
        {
            AuftragPositionens = new ZeiterfassungDb().GetAuftragPositionens().ToList();
        }

        /// <summary>
        /// The list from the server (api/AuftragPositionen), stored in the local database.
        /// </summary>
        public void RefreshAuftragPositionensFromServer()
        {
            // The downloaded list goes through UpdateAuftragPositionens and its result is shown;
            // when the server can't be reached, GetFromServer throws and the old list stays.
            AuftragPositionens = new ZeiterfassungDb().UpdateAuftragPositionens(UtilityService.GetFromServer<List<AuftragPositionen>>("api/AuftragPositionen")).ToList();
        }
    }
}
