using System.Linq;
using Xamarin.Forms;
using Xunit;
using Zeiterfassung.Data.Interface;
using Zeiterfassung.Desktop;
using Zeiterfassung.Models;
using Zeiterfassung.Services;
using Zeiterfassung.ViewModels;

namespace Zeiterfassung.Mobile.Tests
{
    public class AccountTests : LocalDbTest
    {
        static bool Login(string user, string password) =>
            new SystemUserViewModel { UserName = user, Password = password }.AuthorizeSystemUser();

        [Fact]
        public void NewDatabaseIsCreatedOnceWithAdminAndUnlicensedDevice()
        {
            var device = DeviceUserInfoViewModel.DeviceUserInfo;
            Assert.False(device.Licenced);
            Assert.Equal(0, device.LicenceLevel);
            Assert.True(Login("admin", "123"));

            // A second start on the same file must not reset the password or add settings rows.
            Assert.True(new ManageAccountViewModel { UserName = "admin", Password = "geheim" }.ChangePassword());
            DesktopPlatform.Init(new DesktopSqLite(DbPath));
            Assert.True(Login("admin", "geheim"));
            Assert.Single(DependencyService.Get<ISqLite>().GetConnection().Table<SystemSettings>().ToList());
        }

        [Fact]
        public void AdminLogsInAndWrongPasswordIsRefused()
        {
            Assert.True(Login("admin", "123"));
            Assert.False(Login("admin", "124"));
            Assert.False(Login("", "123"));
            Assert.Equal("Benutzername oder Passwort ist falsch.", Localize.LocalizeString("invalid_credentials", "invalid_credentials"));
        }

        [Fact]
        public void ChangedPasswordReplacesTheOldOne()
        {
            Assert.True(new ManageAccountViewModel { UserName = "admin", Password = "neu" }.ChangePassword());
            Assert.True(Login("admin", "neu"));
            Assert.False(Login("admin", "123"));
            Assert.False(new ManageAccountViewModel { UserName = "nobody", Password = "x" }.ChangePassword());
        }

        [Fact]
        public void WebServiceAddressIsSaved()
        {
            var settings = new SystemSettingsViewModel { WebServiceBaseUrl = "http://127.0.0.1:8080" };
            settings.Speichern();
            Assert.Equal("http://127.0.0.1:8080/", new SystemSettingsViewModel().WebServiceBaseUrl);
        }
    }
}
