/*
 * Wraps one SQLite.Net connection, fetched from the platform's ISqLite service at construction,
 * and offers table-by-table reads and writes for bookings, system settings, device user info,
 * system users and several lookup tables. CreateLocalDatabase has to run before the other methods,
 * because it creates every table they query and seeds the starting settings, device and user rows.
 * The lookup tables follow one pattern: list all, get by id, delete by id, add by copying into a
 * fresh object, update one, and bulk-replace a list inside a transaction. The Add methods fetch
 * their own connection through DependencyService, while the other methods use the shared field.
 */
namespace Zeiterfassung.Data
{
    using Interface;
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using Xamarin.Forms;
    using Models;
    using Services;
    using Services.Interface;
    using ViewModels;

    public class ZeiterfassungDb
    {
        /// <summary>
        /// Set once in the constructor and used by every method except the Add methods. No method
        /// here closes or disposes it.
        /// </summary>
        readonly SQLite.Net.SQLiteConnection _connection;

        public ZeiterfassungDb()
        {
            // Resolves the platform-specific ISqLite implementation registered with the
            // Xamarin.Forms DependencyService. Each instance of this class asks for its connection
            // this way.
            _connection = DependencyService.Get<ISqLite>().GetConnection();
        }

        #region NEW

        /// <summary>
        /// Creates each table the class uses and seeds starting rows. CreateTable leaves an
        /// existing table and its data in place, so later calls keep stored rows.
        /// </summary>
        public void CreateLocalDatabase()
        {
            _connection.CreateTable<Zeitbuchung>();
            _connection.CreateTable<SystemSettings>();
            _connection.CreateTable<Vorlauftasten>();
            _connection.CreateTable<Auftrag>();
            _connection.CreateTable<Kostenstellen>();
            _connection.CreateTable<FlexKostenstellen>();
            _connection.CreateTable<Kunden>();
            _connection.CreateTable<Projekt>();
            _connection.CreateTable<AuftragPositionen>();

            var systemSettings = new SystemSettings
            {
                WebServiceBaseUrl = "http://203.0.113.29:9605",
                DateLastSynced = DateTime.Now
            };

            // This insert has no emptiness check, so every call adds one more settings row.
            // GetSystemSettings and UpdateSystemSettings only look at the first row the table
            // returns.
            _connection.Insert(systemSettings);

            #region DeviceUserInfo

            _connection.CreateTable<DeviceUserInfo>();

            // Seeds a device row only when the table is empty, so a row written by
            // UpdateDeviceUserInfo is kept on later calls.
            if (_connection.Table<DeviceUserInfo>().FirstOrDefault() == null)
            {
                // The settings service supplies the device IMEI, which fills both Imei and
                // HandyName. Name and company start empty, and the device starts unlicensed at
                // level 0.
                var settings = DependencyService.Get<ISettingsService>().GetSettings();

                DeviceUserInfo deviceUser = new DeviceUserInfo
                {
                    CompanyName = "",
                    PersonalNumber = 0,
                    FirstName = "",
                    LastName = "",
                    Imei = settings.Handy.IMEI,
                    Licenced = false,
                    LicenceLevel = 0,
                    HandyName = settings.Handy.IMEI
                };

                _connection.Insert(deviceUser);
            }

            #endregion

            #region System User

            // The seeded password is stored encrypted through Crypto.EncryptAes. That is the form
            // GetSystemUser decrypts and UpdateSystemUser expects to receive.
            _connection.CreateTable<SystemUser>();
            // The default admin is seeded only when the table is empty, so a changed password
            // survives repeated calls.
            var dbUser = new SystemUser
            {
                UserName = "admin",
                Password = Crypto.EncryptAes("123"),
                IsAdmin = true
            };

            if (_connection.Table<SystemUser>().FirstOrDefault() == null)
                _connection.Insert(dbUser);

            #endregion
        }

        #endregion

        #region Bookings

        public IEnumerable<Zeitbuchung> GetBookings()
        {
            // ToList runs the query at once, so callers get a detached list of every row rather
            // than a live query. An empty table yields an empty list.
            return _connection.Table<Zeitbuchung>().Select(b => b).ToList();
        }

        public Zeitbuchung GetBookings(int id)
        {
            // Returns null when no booking has this Id.
            return _connection.Table<Zeitbuchung>().FirstOrDefault(b => b.Id == id);
        }

        public void DeleteBooking(int id)
        {
            // Deletes by primary key. An Id with no row removes nothing.
            _connection.Delete<Zeitbuchung>(id);
        }

        public Zeitbuchung AddBooking(Zeitbuchung booking)
        {
            // Copies the fields into a new object without setting Id, so the caller's instance is
            // not the one inserted. BookingDate and Zeit pass through ToLocalTime, while
            // DateEntered and BookingTime are copied unchanged. For example, a UTC value of 08:00
            // is stored as 10:00 in a UTC+2 zone; a value already of Local kind is left as is.
            var newBooking = new Zeitbuchung
            {
                PersNr = booking.PersNr,
                DateEntered = booking.DateEntered,
                BookingTime = booking.BookingTime,
                BookingDate = booking.BookingDate.ToLocalTime(),
                Zeit = booking.Zeit.ToLocalTime(),
                Status = booking.Status,
                Terminal = booking.Terminal,
                HandyImei = booking.HandyImei,
                ProjectId = booking.ProjectId,
                OrderNumber = booking.OrderNumber,
                ActivityId = booking.ActivityId,
                Memo = booking.Memo,
                PostedToServer = booking.PostedToServer
            };
            // A connection is fetched again from DependencyService rather than using _connection.
            // Both the insert and the read-back go through it.
            var _SQLCon = DependencyService.Get<ISqLite>().GetConnection();
            _SQLCon.Insert(newBooking);
            // Reads the row back by newBooking.Id as it stands after Insert. Returns null if no
            // row has that Id.
            return _SQLCon.Table<Zeitbuchung>().FirstOrDefault(b => b.Id == newBooking.Id);
        }

        public void UpdateBooking(Zeitbuchung booking)
        {
            // Update finds the row by primary key and overwrites its columns with this object's
            // values.
            _connection.Update(booking);
        }

        #endregion

        #region System

        #region DeviceUserInfo

        public DeviceUserInfo GetDeviceUserInfo(string imei)
        {
            // Exact match on Imei; returns null when none matches.
            return _connection.Table<DeviceUserInfo>().FirstOrDefault(p => p.Imei == imei);
        }

        public DeviceUserInfo UpdateDeviceUserInfo(DeviceUserInfo deviceUserInfo)
        {
            // Puts the delete and the insert in one transaction so they are committed together.
            // Only the first row is removed, whatever its Imei.
            _connection.BeginTransaction();
            var item = _connection.Table<DeviceUserInfo>().FirstOrDefault();
            if (item != null)
            {
                _connection.Delete(item);
            }
            // Copies every listed field into a new object, leaving Id at its default, so the
            // inserted row is not tied to the caller's instance.
            var newDeviceUserInfo = new DeviceUserInfo
            {
                CompanyName = deviceUserInfo.CompanyName,
                FirstName = deviceUserInfo.FirstName,
                Imei = deviceUserInfo.Imei,
                HandyName = deviceUserInfo.HandyName,
                LicenceLevel = deviceUserInfo.LicenceLevel,
                LastName = deviceUserInfo.LastName,
                Licenced = deviceUserInfo.Licenced,
                PersonalNumber = deviceUserInfo.PersonalNumber
            };
            _connection.Insert(newDeviceUserInfo);
            _connection.Commit();
            // Returns the first row the table yields after commit rather than the object that was
            // inserted.
            return _connection.Table<DeviceUserInfo>().FirstOrDefault();
        }

        #endregion

        public SystemSettings GetSystemSettings()
        {
            // Only the first settings row is used. The result is null when the table is empty, for
            // example before CreateLocalDatabase has run.
            var systemSettings = _connection.Table<SystemSettings>().FirstOrDefault();

            if (systemSettings == null)
            {
                return null;
            }

            if (!String.IsNullOrEmpty(systemSettings.WebServiceBaseUrl))
            {
                var url = systemSettings.WebServiceBaseUrl;
                // Makes sure the base URL ends in a slash so callers can append a relative path:
                // "svc" becomes "svc/", and "svc/" is left alone. Null or empty URLs never reach
                // this Substring call. The change is made only on the returned object and is not
                // written back.
                if (url.Substring(url.Length - 1) != "/")
                {
                    url = $"{url}/";
                }
                systemSettings.WebServiceBaseUrl = url;
            }

            return systemSettings;
        }

        public int UpdateSystemSettings(SystemSettings systemSettings)
        {
            // Inserts the argument when no row exists. Otherwise only WebServiceBaseUrl is copied
            // onto the stored first row, and the argument's other fields are ignored. The return
            // value is the row count from Insert or Update.
            var settings = _connection.Table<SystemSettings>().FirstOrDefault();

            if (settings == null)
            {
                return _connection.Insert(systemSettings);
            }

            settings.WebServiceBaseUrl = systemSettings.WebServiceBaseUrl;
            return _connection.Update(settings);
        }

        #endregion

        #region System User

        public SystemUser GetSystemUser(string userName, string password)
        {
            // The user name is lower-cased before comparing, so the stored UserName must be lower
            // case to match. Stored passwords are decrypted and compared with the plain-text
            // argument, in memory, as the decrypt call cannot be turned into SQL.
            var user = _connection.Table<SystemUser>().ToList().FirstOrDefault(u => u.UserName == userName.ToLower() && Crypto.DecryptAes(u.Password) == password);
            // Null when no user matches both name and password.
            return user;
        }

        public bool UpdateSystemUser(SystemUser systemUser)
        {
            try
            {

                // The name is lower-cased before the lookup. If no user matches, item is null and
                // the next line throws, which the catch turns into a false return.
                var item = _connection.Table<SystemUser>().FirstOrDefault(u => u.UserName == systemUser.UserName.ToLower());
                // The password is stored exactly as given, with no encryption here. The caller
                // must pass a value already encrypted with Crypto.EncryptAes, because
                // GetSystemUser decrypts the stored value.
                item.Password = systemUser.Password;
                var updateResult = _connection.Update(item);
                // True when Update changed at least one row.
                return updateResult > 0;

            }
            catch (Exception ex)
            {
                // Any exception ends in a false return. The message is read but is neither logged
                // nor rethrown.
                var test = ex.Message;
            }
            return false;
        }

        #endregion

        #region ActionType

        public IEnumerable<Vorlauftasten> GetActionType()
        {
            // Reads the same table as GetVorlauftastens.
            return _connection.Table<Vorlauftasten>().Select(b => b).ToList();
        }

        public Vorlauftasten GetActionTypes(int id)
        {
            return _connection.Table<Vorlauftasten>().FirstOrDefault(b => b.Id == id);
        }

        public void DeleteActionType(int id)
        {
            _connection.Delete<Vorlauftasten>(id);
        }

        /// <summary>
        /// Id is copied from the argument along with the name.
        /// </summary>
        public Vorlauftasten AddActionType(Vorlauftasten actionType)
        {
            var newActionType = new Vorlauftasten
            {
                Id = actionType.Id,
                VorlauftastenName = actionType.VorlauftastenName
            };
            var _SQLCon = DependencyService.Get<ISqLite>().GetConnection();
            int newId = _SQLCon.Insert(newActionType);
            return _SQLCon.Table<Vorlauftasten>().FirstOrDefault(b => b.Id == newId);
        }

        public void UpdateActionType(Vorlauftasten _ActionType)
        {
            _connection.Update(_ActionType);
        }

        #endregion

        #region Auftrag

        public IEnumerable<Auftrag> GetAuftrags()
        {
            return _connection.Table<Auftrag>().Select(b => b).ToList();
        }

        /// <summary>
        /// Same query as GetAuftrags.
        /// </summary>
        public IEnumerable<Auftrag> GetAuftragsLocals()
        {
            return _connection.Table<Auftrag>().Select(b => b).ToList();
        }

        public IEnumerable<Auftrag> GetAuftragsLocalsGivenProjectNr(string projectNumber)
        {

            // Exact string match on ProjektNumber; returns an empty list when none match.
            return _connection.Table<Auftrag>().Where(b => b.ProjektNumber == projectNumber).ToList();
        }

        public Auftrag GetAuftrag(int id)
        {
            // Auftrag.Id is compared as text, so id 42 matches a stored Id of "42" but not "042".
            return _connection.Table<Auftrag>().FirstOrDefault(b => b.Id == id.ToString());
        }

        public void DeleteAuftrag(int id)
        {
            _connection.Delete<Auftrag>(id);
        }

        public Auftrag AddAuftrag(Auftrag Auftrag)
        {
            // AuftragNr is filled from the argument's Id, not from its own AuftragNr.
            var newAuftrag = new Auftrag
            {
                Id = Auftrag.Id,
                AuftragNr = Auftrag.Id.ToString(),
                AuftragName = Auftrag.AuftragName,
				ProjektNumber = Auftrag.ProjektNumber
            };
            var _SQLCon = DependencyService.Get<ISqLite>().GetConnection();
            int newId = _SQLCon.Insert(newAuftrag);
            return _SQLCon.Table<Auftrag>().FirstOrDefault(b => b.Id == newId.ToString());
        }

        public Auftrag UpdateAuftrag(Auftrag _Auftrag)
        {
            // Returns the instance that was passed in, not a fresh read from the table.
            _connection.Update(_Auftrag);
            return _Auftrag;
        }
        /// <summary>
        /// Upserts each item by Id inside one transaction: any row with the same Id is deleted,
        /// then the incoming object is inserted. Rows whose Id is not in the list stay. If the list
        /// holds duplicates, the last one wins because it deletes the earlier insert. An empty list
        /// commits nothing and returns the table unchanged.
        /// </summary>
        public IEnumerable<Auftrag> UpdateAuftrags(IEnumerable<Auftrag> _Auftrags)
        {
            _connection.BeginTransaction();
            foreach (Auftrag _Auftrag in _Auftrags)
            {
                var item = _connection.Table<Auftrag>().Where(i => i.Id == _Auftrag.Id).FirstOrDefault();

                if (item != null)
                {
                    _connection.Delete(item);
                }
                _connection.Insert(_Auftrag);
            }
            _connection.Commit();
            // Returns every row in the table after the commit, not just the rows passed in.
            return _connection.Table<Auftrag>().ToList();
        }

        #endregion

        #region Kostenstellen

        public IEnumerable<Kostenstellen> GetKostenstellens()
        {
            return _connection.Table<Kostenstellen>().Select(b => b).ToList();
        }

        public Kostenstellen GetKostenstellen(int id)
        {
            return _connection.Table<Kostenstellen>().FirstOrDefault(b => b.Id == id);
        }

        public void DeleteKostenstellen(int id)
        {
            _connection.Delete<Kostenstellen>(id);
        }

        public Kostenstellen AddKostenstellen(Kostenstellen Kostenstellen)
        {
            // Only Id is copied; the argument's other fields are not stored.
            var newKostenstellen = new Kostenstellen { Id = Kostenstellen.Id };
            var _SQLCon = DependencyService.Get<ISqLite>().GetConnection();
            int newId = _SQLCon.Insert(newKostenstellen);
            return _SQLCon.Table<Kostenstellen>().FirstOrDefault(b => b.Id == newId);
        }

        public void UpdateKostenstellen(Kostenstellen _Kostenstellen)
        {
            _connection.Update(_Kostenstellen);
        }
        /// <summary>
        /// Same delete-then-insert-by-Id pattern as UpdateAuftrags: rows not in the list stay, and
        /// the whole table is returned.
        /// </summary>
        public IEnumerable<Kostenstellen> UpdateKostenstellens(IEnumerable<Kostenstellen> _Kostenstellens)
        {
            _connection.BeginTransaction();
            foreach (Kostenstellen _Kostenstellen in _Kostenstellens)
            {
                var item = _connection.Table<Kostenstellen>().Where(i => i.Id == _Kostenstellen.Id).FirstOrDefault();

                if (item != null)
                {
                    _connection.Delete(item);
                }
                _connection.Insert(_Kostenstellen);
            }
            _connection.Commit();
            return _connection.Table<Kostenstellen>().ToList();
        }

        #endregion

        #region Kustoms

        public IEnumerable<Kunden> GetKundens()
        {
            return _connection.Table<Kunden>().Select(b => b).ToList();
        }

        public Kunden GetKunden(int id)
        {
            return _connection.Table<Kunden>().FirstOrDefault(b => b.Id == id);
        }

        public void DeleteKunden(int id)
        {
            _connection.Delete<Kunden>(id);
        }

        public Kunden AddKunden(Kunden _Kunden)
        {
            var newKunden = new Kunden
            {
                Id = _Kunden.Id,
                KundenName = _Kunden.KundenName,
                KundenNumber = _Kunden.KundenNumber
            };
            var _SQLCon = DependencyService.Get<ISqLite>().GetConnection();
            int newId = _SQLCon.Insert(newKunden);
            return _SQLCon.Table<Kunden>().FirstOrDefault(b => b.Id == newId);
        }

        public Kunden UpdateKunden(Kunden _Kunden)
        {
            _connection.Update(_Kunden);
            return _Kunden;
        }
        /// <summary>
        /// Same per-Id replace pattern as UpdateAuftrags, in one transaction.
        /// </summary>
        public IEnumerable<Kunden> UpdateKundens(IEnumerable<Kunden> _Kundens)
        {
            _connection.BeginTransaction();
            foreach (Kunden _Kunden in _Kundens)
            {
                var item = _connection.Table<Kunden>().Where(i => i.Id == _Kunden.Id).FirstOrDefault();

                if (item != null)
                {
                    _connection.Delete(item);
                }
                _connection.Insert(_Kunden);
            }
            _connection.Commit();
            return _connection.Table<Kunden>().ToList();
        }

        #endregion

        #region Projekten

        public IEnumerable<Projekt> GetProjekts()
        {
            return _connection.Table<Projekt>().Select(b => b).ToList();
        }

        public Projekt GetProjekt(int id)
        {
            return _connection.Table<Projekt>().FirstOrDefault(b => b.Id == id);
        }

        public void DeleteProjekt(int id)
        {
            _connection.Delete<Projekt>(id);
        }

        public Projekt AddProjekt(Projekt _Projekt)
        {
            var newProjekt = new Projekt
            {
                Id = _Projekt.Id,
                ProjektName = _Projekt.ProjektName,
                ProjektNumber = _Projekt.ProjektNumber,
                KundenNumber = _Projekt.KundenNumber
            };
            var _SQLCon = DependencyService.Get<ISqLite>().GetConnection();
            int newId = _SQLCon.Insert(newProjekt);
            return _SQLCon.Table<Projekt>().FirstOrDefault(b => b.Id == newId);
        }

        public Projekt UpdateProjekt(Projekt _Projekt)
        {
            _connection.Update(_Projekt);
            return _Projekt;
        }
        /// <summary>
        /// Same per-Id replace pattern as UpdateAuftrags, in one transaction.
        /// </summary>
        public IEnumerable<Projekt> UpdateProjekts(IEnumerable<Projekt> _Projekts)
        {
            _connection.BeginTransaction();
            foreach (Projekt _Projekt in _Projekts)
            {
                var item = _connection.Table<Projekt>().Where(i => i.Id == _Projekt.Id).FirstOrDefault();

                if (item != null)
                {
                    _connection.Delete(item);
                }
                _connection.Insert(_Projekt);
            }
            _connection.Commit();
            return _connection.Table<Projekt>().ToList();
        }

        #endregion

        #region Vorlauftasten

        /// <summary>
        /// Reads the same table as GetActionType. The ActionType and Vorlauftasten methods both
        /// work on this one table.
        /// </summary>
        public IEnumerable<Vorlauftasten> GetVorlauftastens()
        {
            return _connection.Table<Vorlauftasten>().Select(b => b).ToList();
        }

        public Vorlauftasten GetVorlauftasten(int id)
        {
            return _connection.Table<Vorlauftasten>().FirstOrDefault(b => b.Id == id);
        }

        public void DeleteVorlauftasten(int id)
        {
            _connection.Delete<Vorlauftasten>(id);
        }

        public Vorlauftasten AddVorlauftasten(Vorlauftasten _Vorlauftasten)
        {
            var newVorlauftasten = new Vorlauftasten
            {
                Id = _Vorlauftasten.Id,
                VorlauftastenName = _Vorlauftasten.VorlauftastenName
            };
            var _SQLCon = DependencyService.Get<ISqLite>().GetConnection();
            int newId = _SQLCon.Insert(newVorlauftasten);
            return _SQLCon.Table<Vorlauftasten>().FirstOrDefault(b => b.Id == newId);
        }

        public Vorlauftasten UpdateVorlauftasten(Vorlauftasten _Vorlauftasten)
        {
            _connection.Update(_Vorlauftasten);
            return _Vorlauftasten;
        }
        /// <summary>
        /// Same per-Id replace pattern as UpdateAuftrags, applied to the table shared with the
        /// ActionType methods.
        /// </summary>
        public IEnumerable<Vorlauftasten> UpdateVorlauftastens(IEnumerable<Vorlauftasten> _Vorlauftastens)
        {
            _connection.BeginTransaction();
            foreach (Vorlauftasten _Vorlauftasten in _Vorlauftastens)
            {
                var item = _connection.Table<Vorlauftasten>().Where(i => i.Id == _Vorlauftasten.Id).FirstOrDefault();

                if (item != null)
                {
                    _connection.Delete(item);
                }
                _connection.Insert(_Vorlauftasten);
            }
            _connection.Commit();
            return _connection.Table<Vorlauftasten>().ToList();
        }

        #endregion

        #region AuftragPositionen

        public IEnumerable<AuftragPositionen> GetAuftragPositionens()
        {
            return _connection.Table<AuftragPositionen>().Select(b => b).ToList();
        }

        public AuftragPositionen GetAuftragPositionen(int id)
        {
            return _connection.Table<AuftragPositionen>().FirstOrDefault(b => b.Id == id);
        }

        public void DeleteAuftragPositionen(int id)
        {
            _connection.Delete<AuftragPositionen>(id);
        }

        public AuftragPositionen AddAuftragPositionen(AuftragPositionen _AuftragPositionen)
        {
            // Copies Id and every listed field into a fresh object before inserting it.
            var newAuftragPositionen = new AuftragPositionen
            {
                Id = _AuftragPositionen.Id,
                AuftragPositionenName = _AuftragPositionen.AuftragPositionenName,
                AuftragNr = _AuftragPositionen.AuftragNr,
                IsGroup = _AuftragPositionen.IsGroup,
				AuftragPositionenNumber = _AuftragPositionen.AuftragPositionenNumber,
                GrouppeNr = _AuftragPositionen.GrouppeNr
            };
            var _SQLCon = DependencyService.Get<ISqLite>().GetConnection();
            int newId = _SQLCon.Insert(newAuftragPositionen);
            return _SQLCon.Table<AuftragPositionen>().FirstOrDefault(b => b.Id == newId);
        }

        public AuftragPositionen UpdateAuftragPositionen(AuftragPositionen _AuftragPositionen)
        {
            _connection.Update(_AuftragPositionen);
            return _AuftragPositionen;
        }
        /// <summary>
        /// Unlike the other bulk methods, this one replaces the whole table. When the list has
        /// items, all existing rows are deleted before the inserts, so rows absent from the list
        /// are removed. An empty list leaves the table as it is.
        /// </summary>
        public IEnumerable<AuftragPositionen> UpdateAuftragPositionens(IEnumerable<AuftragPositionen> _AuftragPositionens)
        {
            _connection.BeginTransaction();
            // Count() enumerates the sequence once and the loop enumerates it again, so a lazily
            // built sequence is produced twice.
            if (_AuftragPositionens.Count() > 0)
            {
                try
                {
                    // An exception from DeleteAll is swallowed and the inserts still run in the
                    // same transaction.
                    _connection.DeleteAll<AuftragPositionen>();
                }
                catch (Exception err){}
            }

            foreach (AuftragPositionen _AuftragPositionen in _AuftragPositionens)
            {
                // Each object is inserted as passed in, with no lookup by Id first.
                _connection.Insert(_AuftragPositionen);
            }
            _connection.Commit();
            return _connection.Table<AuftragPositionen>().ToList();
        }

        #endregion

        #region FlexKostenstellen

        public IEnumerable<FlexKostenstellen> GetFlexKostenstellens()
        {
            return _connection.Table<FlexKostenstellen>().Select(b => b).ToList();
        }

        public FlexKostenstellen GetFlexKostenstellen(int id)
        {
            return _connection.Table<FlexKostenstellen>().FirstOrDefault(b => b.Id == id);
        }

        public void DeleteFlexKostenstellen(int id)
        {
            _connection.Delete<FlexKostenstellen>(id);
        }

        public FlexKostenstellen AddFlexKostenstellen(FlexKostenstellen FlexKostenstellen)
        {
            // Only Id is copied; the argument's other fields are not stored.
            var newFlexKostenstellen = new FlexKostenstellen { Id = FlexKostenstellen.Id };
            var _SQLCon = DependencyService.Get<ISqLite>().GetConnection();
            int newId = _SQLCon.Insert(newFlexKostenstellen);
            return _SQLCon.Table<FlexKostenstellen>().FirstOrDefault(b => b.Id == newId);
        }

        public void UpdateFlexKostenstellen(FlexKostenstellen _FlexKostenstellen)
        {
            _connection.Update(_FlexKostenstellen);
        }
        /// <summary>
        /// Same per-Id replace pattern as UpdateAuftrags. The full table is returned after the
        /// commit.
        /// </summary>
        public IEnumerable<FlexKostenstellen> UpdateFlexKostenstellens(IEnumerable<FlexKostenstellen> _FlexKostenstellens)
        {
            _connection.BeginTransaction();
            foreach (FlexKostenstellen _FlexKostenstellen in _FlexKostenstellens)
            {
                var item = _connection.Table<FlexKostenstellen>().Where(i => i.Id == _FlexKostenstellen.Id).FirstOrDefault();

                if (item != null)
                {
                    _connection.Delete(item);
                }
                _connection.Insert(_FlexKostenstellen);
            }
            _connection.Commit();
            return _connection.Table<FlexKostenstellen>().ToList();
        }

        #endregion
    }
}
