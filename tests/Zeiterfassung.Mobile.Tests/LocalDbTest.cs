using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using Xamarin.Forms;
using Xunit;
using Zeiterfassung.Data;
using Zeiterfassung.Data.Interface;
using Zeiterfassung.Desktop;
using Zeiterfassung.Models;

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
            // No test calls the seeded server address: a free port of this machine, where nothing
            // answers until a test starts the stand-in server there.
            Db.UpdateSystemSettings(new SystemSettings { WebServiceBaseUrl = $"http://127.0.0.1:{FreePort()}/" });
        }

        protected static int FreePort()
        {
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            var port = ((IPEndPoint)listener.LocalEndpoint).Port;
            listener.Stop();
            return port;
        }

        protected ZeiterfassungDb Db { get; }

        public void Dispose()
        {
            DependencyService.Get<ISqLite>().GetConnection().Close();
            File.Delete(DbPath);
        }
    }
}
