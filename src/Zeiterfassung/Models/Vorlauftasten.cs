/*
 * A preset key, looked up by a booking's Status to name it in the history.
 */
using SQLite;

namespace Zeiterfassung.Models
{
    public class Vorlauftasten
    {
        [PrimaryKey]
        public int Id { get; set; }
        public string VorlauftastenName { get; set; }
    }
}
