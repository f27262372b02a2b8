/*
 * A customer row from api/Kunden, stored locally under the server's Id.
 */
using SQLite;

namespace Zeiterfassung.Models
{
    public class Kunden
    {
        [PrimaryKey]
        public int Id { get; set; }
        public string KundenName { get; set; }
        public string KundenNumber { get; set; }
    }
}
