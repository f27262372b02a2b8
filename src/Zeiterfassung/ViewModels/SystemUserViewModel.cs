/*
 * Checks a login against the local users; true when GetSystemUser finds one. A null name is sent
 * as empty, the password unchanged.
 */
using Zeiterfassung.Data;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class SystemUserViewModel : ViewModelBase
    {
        public string UserName { get; set; }
        public string Password { get; set; }

        public bool AuthorizeSystemUser()
        {
            return new ZeiterfassungDb().GetSystemUser(UserName ?? string.Empty, Password) != null;
        }
    }
}
