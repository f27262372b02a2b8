/*
 * This device's user row, fetched from api/DeviceUserInfo/{IMEI} and looked up by Imei; its
 * PersonalNumber, hex-encoded, becomes each booking's PersNr, while Id is auto-incremented
 * locally.
 */
using SQLite;

namespace Zeiterfassung.Models
{
    public class DeviceUserInfo
    {
        [PrimaryKey, AutoIncrement]
        public int Id { get; set; }
        public string CompanyName { get; set; }
        public int PersonalNumber { get; set; }
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public string Imei { get; set; }
        public bool Licenced { get; set; }
        public int LicenceLevel { get; set; }
        public string HandyName { get; set; }
    }
}
