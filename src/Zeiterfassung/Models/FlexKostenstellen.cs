/*
 * A flex cost centre from api/FlexKostenstellen; its Id becomes a booking's ActivityId.
 */
using SQLite;

namespace Zeiterfassung.Models
{
    public class FlexKostenstellen
    {
        [PrimaryKey]
        public int Id { get; set; }
    }
}
