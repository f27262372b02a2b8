using Zeiterfassung.Data;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.ViewModels.Base;

namespace Zeiterfassung.ViewModels
{
    public class ManageAccountViewModel : ViewModelBase
    {
        public string UserName { get; set; }
        public string Password { get; set; }

        /// <summary>
        /// Stores the new password, encrypted as the login decrypts it; false when no such user.
        /// </summary>
        public bool ChangePassword()
        {
            return new ZeiterfassungDb().UpdateSystemUser(new SystemUser
            {
                UserName = UserName ?? string.Empty,
                Password = Crypto.EncryptAes(Password ?? string.Empty)
            });
        }
    }
}
