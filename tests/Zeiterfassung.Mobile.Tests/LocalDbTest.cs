using System;
using System.IO;
using Xamarin.Forms;
using Xunit;
using Zeiterfassung.Data;
using Zeiterfassung.Data.Interface;
using Zeiterfassung.Desktop;

// The app keeps its services and choices in static state: tests run one after another.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Zeiterfassung.Mobile.Tests
{
    /// <summary>
    /// Each test starts the platform as the app's start does, on a database file of its own.
    /// </summary>
    public abstract class LocalDbTest : IDisposable
    {
        protected readonly string DbPath = Path.Combine(Path.GetTempPath(), $"zeiterfassung-{Guid.NewGuid()}.db3");

        protected LocalDbTest()
        {
            DesktopPlatform.Init(new DesktopSqLite(DbPath));
            Db = new ZeiterfassungDb();
        }

        protected ZeiterfassungDb Db { get; }

        public void Dispose()
        {
            DependencyService.Get<ISqLite>().GetConnection().Close();
            File.Delete(DbPath);
        }
    }
}
