/*
 * A locally stored order row, filled from api/Auftrag; its string Id is the primary key.
 */
using SQLite;

namespace Zeiterfassung.Models
{
    public class Auftrag
    {
        [PrimaryKey]
        public string Id { get; set; }
        public string AuftragNr { get; set; }
        public string AuftragName { get; set; }
        public string ProjektNumber { get; set; }
    }
}
