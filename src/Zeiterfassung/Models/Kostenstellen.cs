/*
 * A cost centre from api/Kostenstellen; its Id is stored in a booking's ProjectId.
 */
using SQLite;

namespace Zeiterfassung.Models
{
    public class Kostenstellen
    {
        [PrimaryKey]
        public int Id { get; set; }
    }
}
