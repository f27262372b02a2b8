/*
 * A project row from api/Projekt, kept locally; its Id becomes a project booking's ProjectId.
 */
using SQLite;

namespace Zeiterfassung.Models
{
    public class Projekt
    {
        [PrimaryKey]
        public int Id { get; set; }
        public string ProjektName { get; set; }
        public string ProjektNumber { get; set; }
        public string KundenNumber { get; set; }
    }
}
