/*
 * Holds the order list a page binds to, loaded from the local database or refreshed from the
 * server. Only the two local loaders also keep the list in _localAuftrags, which the search
 * filters, so a search works on the last local load and not on a server refresh. Each assignment
 * to Auftrags raises a change notice.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class AuftragViewModel : ViewModelBase
    {
        /// <summary>
        /// Starts empty, so a search before any load yields an empty list rather than null.
        /// </summary>
        private IList<Auftrag> _localAuftrags = new List<Auftrag>();
        private IList<Auftrag> _auftrags;

        public IList<Auftrag> Auftrags
        {
            get { return _auftrags; }
            set
            {
                _auftrags = value;
                OnPropertyChanged("Auftrags");
            }
        }

        public void GetAuftragsLocal()
        {
            Auftrags = _localAuftrags = new ZeiterfassungDb().GetAuftragsLocals().ToList();
        }

        public void GetAuftragsLocal(string projectNumber)
        {
            Auftrags = _localAuftrags = new ZeiterfassungDb().GetAuftragsLocalsGivenProjectNr(projectNumber).ToList();
        }

        /// <summary>
        /// Filters the orders loaded last by number or name; an empty text shows them all.
        /// </summary>
        public void SearchAuftragsLocal(string text)
        {
            // Matches anywhere in number, space, name, ignoring case: text "12 Ba" matches
            // AuftragNr 12 with AuftragName Bau.
            Auftrags = string.IsNullOrEmpty(text)
                ? _localAuftrags
                : _localAuftrags.Where(a => (a.AuftragNr + " " + a.AuftragName).IndexOf(text, StringComparison.OrdinalIgnoreCase) >= 0).ToList();
        }

        /// <summary>
        /// The list from the server (api/Auftrag), stored in the local database.
        /// </summary>
        public void RefreshAuftragsFromServer()
        {
            // A server failure throws from GetFromServer before the assignment, so the shown list
            // stays as it was.
            Auftrags = new ZeiterfassungDb().UpdateAuftrags(UtilityService.GetFromServer<List<Auftrag>>("api/Auftrag")).ToList();
        }
    }
}
