/*
 * Checks the login data kept in the local database. A changed password survives a second platform
 * start on the same file and a second CreateLocalDatabase, and only one SystemSettings row exists.
 * A password change for an unknown name is refused and leaves the seeded admin login working.
 */
using System.Linq;
using Xamarin.Forms;
using Xunit;
using Zeiterfassung.Data.Interface;
using Zeiterfassung.Desktop;
using Zeiterfassung.Models;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Mobile.Tests
{
    public class AccountTests : LocalDbTest
    {
        static bool Login(string user, string password) =>
            new SystemUserViewModel { UserName = user, Password = password }.AuthorizeSystemUser();

        [Fact]
        public void ASecondStartKeepsTheDatabase()
        {
            // A second start on the same file must not reset the password or add settings rows.
            Assert.True(new ManageAccountViewModel { UserName = "admin", Password = "geheim" }.ChangePassword());
            // Runs the platform start again on the same DbPath, as a second app start would.
            DesktopPlatform.Init(new DesktopSqLite(DbPath));
            Assert.True(Login("admin", "geheim"));
            Assert.Single(DependencyService.Get<ISqLite>().GetConnection().Table<SystemSettings>().ToList());
            // Nor does creating the database again on it.
            Db.CreateLocalDatabase();
            Assert.True(Login("admin", "geheim"));
        }

        [Fact]
        public void PasswordChangeForAnUnknownUserIsRefused()
        {
            Assert.False(new ManageAccountViewModel { UserName = "nobody", Password = "x" }.ChangePassword());
            // The seeded admin password, 123, must still work after the refused change.
            Assert.True(Login("admin", "123"));
        }
    }
}
