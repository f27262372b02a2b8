/*
 * An activity row from api/AuftragPositionen kept locally; its Id, set by the data, becomes a
 * project booking's ActivityId.
 */
using SQLite;

namespace Zeiterfassung.Models
{
    public class AuftragPositionen
    {
        [PrimaryKey]
        public int Id { get; set; }
        public string AuftragPositionenName { get; set; }
        public string AuftragNr { get; set; }
        public bool IsGroup { get; set; }
        public string AuftragPositionenNumber { get; set; }
        public string GrouppeNr { get; set; }
    }
}
