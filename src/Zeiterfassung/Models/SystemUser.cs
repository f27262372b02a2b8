/*
 * A local login; Password holds the bytes Crypto.EncryptAes returns for the password text.
 */
using SQLite;

namespace Zeiterfassung.Models
{
    public class SystemUser
    {
        [PrimaryKey, AutoIncrement]
        public int Id { get; set; }
        public string UserName { get; set; }
        public byte[] Password { get; set; }
        public bool IsAdmin { get; set; }
    }
}
